''' <summary>
''' Shows the running assembly's version in LblBuild when the form loads, ignoring any error so the
''' form still opens.
''' </summary>
Public Class FormVersion

  Private Sub FormVersion_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
    ' If reading fails, LblBuild keeps its designer text "-".
    Try
      Dim myVersion As Version = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version
      ' ToString gives every defined part, for example 1.2.0.15.
      LblBuild.Text = myVersion.ToString()

    Catch ex As Exception

    End Try

  End Sub


  Private Sub Label5_Click(sender As System.Object, e As System.EventArgs) Handles Label5.Click

  End Sub
End Class
