''' <summary>
''' Wraps one Modbus tag, or a run of consecutive registers, and calls the update function only when
''' the polled values differ from the ones last pushed to the UI.
''' </summary>
Public Class bcTagHolder
    'Tag
    Public tag As MBLink.Tag

    Public tagCount As Integer = 1
    Public tags As List(Of MBLink.Tag) = New List(Of MBLink.Tag)

    'Is not part of a group.  Update while the group gets updated
    Public groupLess As Boolean = False

    'Last value
    Private lastValue

    'Call back function to update the UI objects
    Private updateFunction As Action(Of bcTagHolder)

    'Check to see if an update to the tag is scheduled
    Public updatePending As Boolean = False

    'Holds UI objects
    Public UIObjects As List(Of Object) = New List(Of Object)

    'Object used to invoke function on UI thread.
    Public invokeObject As Object

    'has a definition that value of this tag needs to be checked first
    Public defTag As bcTagHolder

    'has a definition that value of this tag needs to be checked first
    Public unitTag As bcTagHolder

    'has a definition that value of this tag needs to be checked first
    Public dependentTags As List(Of bcTagHolder) = New List(Of bcTagHolder)

    'Tag information
    Public unit As String = ""
    Public scale As Integer = 1

    'data positions
    Public onColor As Color = Color.Green
    Public offColor As Color = Color.Silver


    Public Sub New(modbusTag As MBLink.Tag)
        tag = modbusTag
        ' MyObject lets code that only holds the MBLink tag find its way back to this holder.
        tag.MyObject = Me

    End Sub


    Public Sub New(register As String, Optional type As MBLink.Tag.ATOMIC = MBLink.Tag.ATOMIC.ATOMIC_UNSIGNED_INTEGER_16, Optional length As Integer = 1)
        'Check to see if a decimal place was sent and remove it.
        If (register.Contains(".")) And type <> MBLink.Tag.ATOMIC.ATOMIC_NONE Then
            ' Keeps only the part before the first dot, so "40001.3" becomes register "40001". An
            ' ATOMIC_NONE tag keeps the dot.
            register = register.Split(".")(0)
        End If

        Dim bcTag = New MBLink.Tag(register, type)
        tag = bcTag

        'lets make sure that the tag object can get back to us...
        tag.MyObject = Me

        ' Each extra register gets its own tag. For example, register "100" with length 3 gives
        ' tags 100, 101 and 102. The register must then be numeric, or Integer.Parse throws.
        If length > 1 Then
            tags.Add(bcTag)

            'breakout the register length if it is above 1
            Dim reg As Integer = Integer.Parse(register)

            'start counter at 1 since 1 tag has already been made
            For i = reg + 1 To reg + length - 1
                Dim c As MBLink.Tag = New MBLink.Tag(i.ToString, type)
                c.MyObject = Me
                tags.Add(c)
            Next

            'set the count
            tagCount = length

            'set the last value object
            ReDim lastValue(length)

        End If

    End Sub

    Public Sub New()

    End Sub

    'update UI only
    Public Sub update(Optional forceUI As Boolean = False)
        'UI runs on a timer and functional code runs with a constanse flow of MBAPP values

        'No point in pumping update values into this object while processing UI
        If tag IsNot Nothing AndAlso tag.ErrorCode = MBLink.ERROR_CODES.NONE Then

            ' Any failure in the compare or the callback still clears updatePending, so the holder
            ' can be queued again.
            Try

                'Call back function should not have to worry about requeing an update.

                Dim updateRequired As Boolean = False

                'Reset the use pending update flag
                Dim usePendingUpdate As Boolean = False

                'If the tag is enabled then lets make sure that we have it on the screen
                If lastValue Is Nothing And tag.Value IsNot Nothing Then
                    ' The first value ever read always reaches the UI.
                    updateRequired = True
                    usePendingUpdate = True
                ElseIf tagCount > 1 AndAlso lastValue(0) Is Nothing AndAlso tags(0).Value IsNot Nothing Then
                    ' For a multi-tag holder lastValue is an array, so its first slot stands for
                    ' "never updated".
                    updateRequired = True
                    usePendingUpdate = True
                ElseIf forceUI Then
                    ' A forced update skips the compare, but lastValue is still refreshed below.
                    updateRequired = True
                ElseIf tag.Length > 1 Then
                    'check when dealing with register ranges
                    For i = 0 To tag.Length - 1
                        If Not lastValue(i) = tag.Value(i) Then
                            updateRequired = True
                            Exit For
                        End If
                    Next
                ElseIf tagCount > 1 Then
                    'Multiple tags and singles
                    For i = 0 To tagCount - 1
                        If Not lastValue(i) = CType(tags(i), MBLink.Tag).Value Then
                            updateRequired = True
                            Exit For
                        End If
                    Next
                Else
                    'Single tag appraoch...  Save time by not going to check the values
                    If Not lastValue = tag.Value Then
                        updateRequired = True
                    End If
                End If

                'Run value into UI
                If updateRequired Then

                    'Last value for future comparisons
                    If tagCount > 1 Then
                        ' Copy every tag value so the next compare sees what the UI now shows.
                        For i = 0 To tagCount - 1
                            lastValue(i) = tags(i).Value
                        Next
                    Else
                        lastValue = tag.Value
                    End If

                    If updateFunction IsNot Nothing Then
                        ' The callback gets the holder itself and reads the values and UIObjects
                        ' from it.
                        updateFunction(Me)
                    End If

                    'Also push update request to dependent tags.
                    For Each bct In dependentTags
                        ' Dependents already waiting for their own update are skipped. The rest
                        ' are forced, even if their own values did not change.
                        If bct.updatePending = False Then
                            bct.update(True)
                        End If
                    Next
                End If

                ' Cleared even when nothing changed, so the holder is never left stuck as pending.
                updatePending = False

            Catch ex As Exception
                'Ok to fall out of here...
                updatePending = False
            End Try

        Else
            ' A tag in error cannot be shown, but the holder must be free to be queued again.
            updatePending = False
        End If

    End Sub

    'return if tag needs to update.  Bool can trigger to set pending update flag.
    Public Function needsUpdate(Optional flagPendingUpdate As Boolean = True) As Boolean
        'UI runs on a timer and functional code runs with a constanse flow of MBAPP values

        needsUpdate = False

        'No point in pumping update values into this object while processing UI

        If Me.tag IsNot Nothing Then

            'Call back function should not have to worry about requeing an update.

            If Me.tag.Value Is Nothing OrElse Me.tag.ErrorCode <> MBLink.ERROR_CODES.NONE OrElse Me.updatePending Then
                'Nothing to check
            Else
                ' This only reports a change. lastValue is written only by update.
                If lastValue Is Nothing Then
                    needsUpdate = True
                Else
                    If tagCount > 1 AndAlso lastValue(0) Is Nothing Then
                        needsUpdate = True
                    ElseIf tag.Length > 1 Then
                        'check when dealing with register ranges
                        For i = 0 To tag.Length - 1
                            ' There is no early exit here, unlike update, but the result is the
                            ' same.
                            If Not lastValue(i) = tag.Value(i) Then
                                needsUpdate = True
                            End If
                        Next
                    ElseIf tagCount > 1 Then
                        'Multiple tags and singles
                        For i = 0 To tagCount - 1
                            If Not lastValue(i) = CType(tags(i), MBLink.Tag).Value Then
                                needsUpdate = True
                            End If
                        Next
                    Else
                        'Single tag appraoch...  Save time by not going to check the values
                        If Not lastValue = tag.Value Then
                            needsUpdate = True
                        End If
                    End If
                End If
            End If

        End If

        If needsUpdate And flagPendingUpdate Then
            ' Marks the holder as queued so a change is not queued twice. update clears the flag.
            Me.updatePending = True
        End If

    End Function

    ''' <summary>
    ''' Objects are appended to UIObjects, not replaced. A blank unit or a zero scale keeps the
    ''' current value, and scale starts at 1.
    ''' </summary>
    Public Sub setUpdate(updateFunction As Action(Of bcTagHolder), Optional objects As Object() = Nothing, Optional unit As String = "", Optional scale As Integer = 0)

        Dim newObject As Object

        If objects IsNot Nothing Then
            For Each ob In objects
                newObject = ob
                UIObjects.Add(newObject)
            Next
        End If

        If unit <> "" Then
            Me.unit = unit
        End If

        If scale <> 0 Then
            Me.scale = scale
        End If

        Me.updateFunction = updateFunction


    End Sub


End Class
