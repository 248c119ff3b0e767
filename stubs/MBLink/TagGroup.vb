' Stands in for MBLink.TagGroup of the INGEAR MBLink Modbus library: tags read together by Controller.GroupRead.
Namespace Global.MBLink

    Public Class TagGroup
        Implements IDisposable

        Public Enum SCANMODE
            POLLED = 0
        End Enum

        Public ReadOnly Property Tags As New List(Of Tag)
        Public Property Controller As Controller
        Public Property ErrorCode As Integer
        Public Property Interval As Integer = 1000
        Public Property ScanningMode As SCANMODE
        Private scanning As Boolean

        Public ReadOnly Property Count As Integer
            Get
                Return Tags.Count
            End Get
        End Property

        Public Sub AddTag(ParamArray newTags() As Tag)
            SyncLock Tags
                Tags.AddRange(newTags)
            End SyncLock
        End Sub

        Public Sub Clear()
            SyncLock Tags
                Tags.Clear()
            End SyncLock
        End Sub

        ' Polls Controller.GroupRead(Me) every Interval ms on a background thread until Dispose.
        Public Sub ScanStart()
            If scanning Then Exit Sub
            scanning = True
            Dim poll As New Threading.Thread(
                Sub()
                    Do While scanning
                        Try
                            Controller.GroupRead(Me)
                        Catch ex As Exception
                        End Try
                        Threading.Thread.Sleep(Math.Max(Interval, 10))
                    Loop
                End Sub)
            poll.IsBackground = True
            poll.Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            scanning = False
        End Sub

    End Class

End Namespace
