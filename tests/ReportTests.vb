''' <summary>
''' Checks the report data form against GP.report: typed texts saved through the form come back in a
''' fresh form after GP.ReadReportData, a non-report or missing file is refused and leaves the
''' current report alone, a save to a path that cannot be written returns False, a text too tall for
''' its box is cut, and Print with PDF on writes texts and figures to Report.pdf in My Documents.
''' Each test runs on the forms thread through Run and calls MainForm first, so the example project
''' is loaded.
''' </summary>
Public Class ReportTests
    ''' <summary>
    ''' The four texts are returned in a fixed order, so two forms compare as arrays.
    ''' </summary>
    Private Shared Function Texts(ByVal F As Rapport_2_DataForm) As String()
        Return {F.Fastighet.Text, F.Building_1.Text, F.Indoor_Climat_2.Text, F.Measures_1.Text}
    End Function

    <Fact>
    Public Sub ReportTextsSaveAndLoadBackIntoAFreshForm()
        ' The temp file is made before Run and deleted after it returns, off the forms thread.
        Dim FileName = Path.GetTempFileName()
        Run(Sub()
                MainForm()
                Dim F As New Rapport_2_DataForm
                F.Show()
                F.Fastighet.Text = "Station House"
                ' A line break and a tab in the text check that both survive the save and the
                ' read.
                F.Building_1.Text = "Brick house" & vbCrLf & vbTab & "from 1890."
                F.Indoor_Climat_2.Text = "Stuffy air"
                F.Measures_1.Text = "Four measures"
                F.FileName.Text = FileName
                F.Button2.PerformClick()
                ' Typed is read after the Button2 click, so anything that click changes in the
                ' boxes is part of what must come back.
                Dim Typed = Texts(F)
                F.Button4.PerformClick()
                ' A new Report empties GP.report, so the fresh form can only show what the read
                ' below puts back.
                GP.report = New Report
                Assert.True(GP.ReadReportData(FileName))
                Dim Fresh As New Rapport_2_DataForm
                Fresh.Show()
                Assert.Equal(Typed, Texts(Fresh))
                Fresh.Close()
            End Sub)
        File.Delete(FileName)
    End Sub

    <Fact>
    Public Sub OnlyReportFilesAreReadAndAnUnwritableFileIsNotSaved()
        Dim FileName = Path.GetTempFileName()
        ' The file uses the same tag lines but is not a report, so the read must return False.
        File.WriteAllText(FileName, "<Project>Example</>" & vbCrLf & "<property>Not a report</>" & vbCrLf)
        Run(Sub()
                MainForm()
                ' "Kept" shows that both failed reads leave the report as it was.
                GP.report.property = "Kept"
                Assert.False(GP.ReadReportData(FileName))
                Assert.False(GP.ReadReportData(FileName & ".missing"))
                Assert.Equal("Kept", GP.report.property)
                ' The folder FileName & ".missing" does not exist, so the save cannot write and
                ' must return False.
                Assert.False(GP.SaveReportData(Path.Combine(FileName & ".missing", "report.xml")))
                Assert.True(GP.ReadReportData(Path.Combine(program_directory, "ExampleReport.xml")))
                Assert.Equal("Central House", GP.report.property)
            End Sub)
        File.Delete(FileName)
    End Sub

    <Fact>
    Public Sub ATextTallerThanItsBoxIsCut()
        Run(Sub()
                MainForm()
                Dim F As New Rapport_2_DataForm
                F.Show()
                ' Sixty short lines are far more than the box holds; it must keep the first line
                ' and between 10 and 30 lines.
                F.Heating_system_1.Text = String.Join(vbLf, Enumerable.Range(1, 60).Select(Function(i) "line " & i))
                Assert.StartsWith("line 1" & vbLf, F.Heating_system_1.Text)
                Assert.InRange(F.Heating_system_1.Lines.Length, 10, 30)
                F.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub MakeReportWritesTheTextsAndFiguresThroughWord()
        ' Written is filled on the forms thread and checked after Run, once the form is closed and
        ' the PDF deleted.
        Dim Written = ""
        Run(Sub()
                MainForm()
                Dim F As New Rapport_2_DataForm
                F.Show()
                F.Fastighet.Text = "Station House"
                F.Ventilation_system_1.Text = "Two air units" & vbLf & "from 1985"
                ' The comma is read as a decimal mark, and the report shows the value rounded to
                ' 121.
                F.BBR_FE.Text = "120,6"
                F.PDF_Enabled.Checked = True
                F.Print.PerformClick()
                Assert.True(F.Active_Panel.Visible)
                Dim Doc = Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "Report.pdf")
                ' The PDF is read back as text lines, so a picture shows up only as its
                ' placeholder line.
                Written = String.Join(vbLf, File.ReadAllLines(Doc))
                File.Delete(Doc)
                F.Close()
            End Sub)
        For Each Expected In {"Station House", "Ventilation system" & vbLf & "Two air units" & vbLf & "from 1985", vbTab & "121" & vbLf, vbTab & "8500", "Test_Text_1", "[Picture: TotalTool_graph_1.png]"}
            Assert.Contains(Expected, Written)
        Next
    End Sub
End Class
