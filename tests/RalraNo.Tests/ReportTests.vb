Imports System.IO
Imports System.Windows.Forms
Imports System.Xml
Imports RalraNo
Imports Xunit

''' <summary>
''' The File menu's save, report, CSV, import and folder jobs, with paths given where the user
''' would pick one in a dialog.
''' </summary>
Public Class ReportTests
    <Fact>
    Public Sub SavedValuesAndHtmlReportHoldValuesFaultsAndEvents()
        Dim dir As String = NewAppData()
        Using drive = StartDrive("mx3.txt")
            Dim f As FormInterface = Launch(2, drive.Port)
            ' saveReport copies what the lists show, so the test first waits for the second fault
            ' row and the first event row to be read.
            Assert.True(WaitFor(Function() f._tagViewFaults.Items(1).SubItems(1).Text = "Phase Loss" AndAlso f._tagViewEvents.Items(0).SubItems(1).Text = "Overcurrent"))
            ' Create New Report: saveReport, then RunReport on the saved file
            Dim xml As String = saveReport(getDeviceFullString(), getDeviceReportTitle(), f, Path.Combine(dir, "mx3.xml"))
            ' saveReport returns the path of the XML it wrote. Each Data node is found by
            ' register: Setting holds raw 900 for 40101, while DefaultValue holds the scaled 10.0
            ' A.
            Dim doc As New XmlDocument()
            doc.Load(xml)
            Assert.Equal("Beldanix Soft Starter Settings and Events", doc.SelectSingleNode("//Title").InnerText)
            Assert.Equal("900", doc.SelectSingleNode("//Data[Register='40101']/Setting").InnerText)
            Assert.Equal("10.0 A", doc.SelectSingleNode("//Data[Register='40101']/DefaultValue").InnerText)
            Assert.Equal("88 A", doc.SelectSingleNode("//Data[Register='40029']/CurrentValue").InnerText)
            ' An event that is also a fault is marked "y".
            Assert.Equal("y", doc.SelectSingleNode("//EventData[EventNum='1']/IsFault").InnerText)
            Assert.Equal("Phase Loss", doc.SelectSingleNode("//FaultData[FaultNum='2']/Fault").InnerText)

            ' Opening the page is the desktop's job; its failure here is caught after the file is written.
            Dim shown = Messages(Sub() RunReport(getDeviceFullString(), getDeviceReportTitle(), True, xml))
            Assert.DoesNotContain("Report Error", shown)
            ' RunReport writes mx3.html beside the XML under the same name; the pink cell marks
            ' the Overcurrent event.
            Dim html As String = File.ReadAllText(Path.Combine(dir, "mx3.html"))
            For Each part In {"<td>mx3</td>", "90.0 A</td><td>10.0 A</td><td>40101</td>", "Fault Log", "<td>Phase Loss</td>", "Event Log", "bgcolor=""#FFB6C1"">Overcurrent"}
                Assert.Contains(part, html)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub CsvExportTakesTheNameOfASlashPath()
        Dim dir As String = NewAppData()
        Using drive = StartDrive("mx3.txt")
            Dim f As FormInterface = Launch(2, drive.Port)
            Dim xml As String = saveReport(getDeviceFullString(), getDeviceReportTitle(), f, Path.Combine(dir, "mx3.xml"))
            Dim shown = Messages(Sub() exportReport(getDeviceFullString(), getDeviceReportTitle(), True, xml))
            Assert.DoesNotContain("Report Error", shown)
            ' The CSV goes to the reports folder under the device's name and a CSV subfolder, and
            ' it takes the XML's file name. Each row is padded to fourteen fields with ", ".
            Dim csv() As String = File.ReadAllLines(AppDataFolder & "\reports\MX3 Starter\CSV\mx3.csv")
            Assert.Equal("MX3 Starter , , , , , , , , , , , , , ", csv(0))
            Assert.Contains("Motor,Motor,Motor FLA,90.0 A,10.0 A,40101, , , , , , , , ", csv)
            Assert.Contains("Faults, , , , , , , , , , , , , ", csv)
            ' A value with a comma, such as an analog scale, stays in its column.
            File.WriteAllText(Path.Combine(dir, "scale.xml"), "<Report><Data><TabName>IO</TabName><Group>AI</Group><Description>AI1 Scale</Description><CurrentValue>0% 0.0V, 100% 10.0V</CurrentValue><DefaultValue></DefaultValue><Register>40140</Register><Setting>0</Setting></Data></Report>")
            ' Called directly with dir as the output folder, so scale.csv lands next to scale.xml.
            ' The value holding a comma is quoted, and the empty default leaves an empty field.
            Messages(Sub() exportReportCsv(Path.Combine(dir, "scale.xml"), dir, "MV Drive", "t", False))
            Assert.Contains("IO,AI,AI1 Scale,""0% 0.0V, 100% 10.0V"",,40140, , , , , , , , ", File.ReadAllLines(Path.Combine(dir, "scale.csv")))
        End Using
    End Sub

    <Fact>
    Public Sub ImportWritesBackChangedParametersAndTheBitParameter()
        Dim dir As String = NewAppData()
        Using drive = StartDrive("mv.txt")
            Dim f As FormInterface = Launch(0, drive.Port)
            Dim xml As String = saveReport(getDeviceFullString(), getDeviceReportTitle(), f, Path.Combine(dir, "mv.xml"))
            ' Two parameters are moved away from the saved report. performImport writes back 1250
            ' and sets bit 3 (value 4) into the word as read, leaving its other bits.
            drive.SetValue("40101", 1000)
            drive.SetValue("40120.3", 0)
            Assert.True(WaitFor(Function() Row(f.parView1, "40120.2").SubItems(2).Text = "0: Off" AndAlso Row(f.parView1, "40101").SubItems(2).Text = "100.0 A"))
            Dim word As Integer = drive.GetValue("40120")
            performImport(xml)
            Assert.True(WaitFor(Function() drive.GetValue("40101") = 1250 AndAlso drive.GetValue("40120") = (word Or 4)))
        End Using
    End Sub

    <Fact>
    Public Sub OpenFolderItemsCreateTheFolders()
        NewAppData()
        Using drive = StartDrive("mx3.txt")
            Dim f As FormInterface = Launch(2, drive.Port)
            ' The profile folders are listed before the clicks to show that opening them adds
            ' none; the reports folder, by contrast, is created.
            Dim profiles() As String = Directory.GetDirectories(Path.Combine(SrcDir, "profiles"))
            Messages(Sub()
                         f.XMLProfilesToolStripMenuItem.PerformClick()
                         f.SavedReportsToolStripMenuItem.PerformClick()
                     End Sub)
            ' the profile folder opened is the one the launcher reads (mx3), not a new one
            Assert.Equal(profiles, Directory.GetDirectories(Path.Combine(SrcDir, "profiles")))
            Assert.True(Directory.Exists(AppDataFolder & "\reports"))
        End Using
    End Sub
End Class
