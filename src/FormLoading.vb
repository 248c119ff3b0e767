''' <summary>
''' Shown by the launcher while it connects to the device and loads the profile. The launcher
''' works on the UI thread meanwhile, so the window paints itself as soon as it becomes visible.
''' </summary>
Public Class FormLoading

    Private Sub FormLoading_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible Then Me.Refresh()
    End Sub

End Class
