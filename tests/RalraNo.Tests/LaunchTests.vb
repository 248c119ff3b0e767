Imports RalraNo
Imports Xunit

Public Class LaunchTests
    <Fact>
    Public Sub ConnectsToMvDriveAndFillsTheLists()
        NewAppData()
        Using drive = StartDrive("mv.txt")
            Dim f As FormInterface = Launch(0, drive.Port)
            Assert.Equal("810041-05-09", getVersion())
            Assert.Contains("810041-05-09", f.Text)
            Assert.True(f.parView1.Items.Count > 0)
        End Using
    End Sub
End Class
