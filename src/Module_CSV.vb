''' <summary>
''' Loads a comma-separated table of drive fault codes into memory and looks up the text for a code.
''' ReadDriveFaultCodes must run first to fill the shared FaultCodes list, which GetFaultString
''' searches by the numeric value of column 0, returning column 1.
''' </summary>
Module Module_CSV
    Dim FaultCodes As New List(Of String())

    Public Sub ReadDriveFaultCodes()
        Try
            Dim CSVPath As String = ResourceFolder & "\Codes\Event Code Strings.csv"

            ' A missing file leaves any earlier list untouched.
            If My.Computer.FileSystem.FileExists(CSVPath) Then
                Using MyReader As Microsoft.VisualBasic.FileIO.TextFieldParser = My.Computer.FileSystem.OpenTextFieldParser(CSVPath)
                MyReader.TextFieldType = FileIO.FieldType.Delimited
                MyReader.Delimiters = New String() {","}
                Dim currentRecord As String()
                ' Clearing lets repeated calls reload rather than append duplicates.
                FaultCodes.Clear()

                While MyReader.EndOfData = False
                    currentRecord = MyReader.ReadFields()
                    FaultCodes.Add(currentRecord)
                End While
                End Using

            Else
            End If
        Catch ex As Exception

        End Try
    End Sub

    Public Function GetFaultString(ByVal code As Integer) As String
        Try
            Dim q = From t In FaultCodes
                    Where CDbl(t(0)) = code
                    Select t(1)

            ' The query runs here; an exception, such as a first field CDbl cannot convert, falls
            ' to "faulted".
            Return q(0)
        Catch ex As Exception
            Return "faulted"
        End Try

    End Function
End Module
