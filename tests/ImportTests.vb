Imports System.Reflection

Public Class ImportTests
    ''' <summary>
    ''' Clicks a File > Import/Export item and answers its file dialog (Mono's own) with FileName.
    ''' </summary>
    Friend Shared Sub ClickWithFile(ByVal Item As ToolStripMenuItem, ByVal Dialog As FileDialog, ByVal FileName As String)
        ' Field reads a private FileDialog field by name. The three fields used are the dialog's
        ' form, its file name box and its open/save button.
        Dim Field = Function(Name As String) GetType(FileDialog).GetField(Name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Dialog)
        ' A Windows Forms Timer ticks through the message loop, which keeps running while the menu
        ' item shows the dialog. This lets the tick fill in the dialog.
        Dim T As New Timer With {.Interval = 100}
        AddHandler T.Tick, Sub()
                               ' Ticks do nothing until the dialog's form exists and is visible.
                               If Field("form") Is Nothing OrElse Not CType(Field("form"), Form).Visible Then Return
                               ' The timer stops before acting, so a later tick cannot type and
                               ' click a second time.
                               T.Stop()
                               CType(Field("fileNameComboBox"), ComboBox).Text = FileName
                               CType(Field("openSaveButton"), Button).PerformClick()
                           End Sub
        T.Start()
        Item.PerformClick()
        ' PerformClick returns only after the dialog has closed, so the timer is no longer needed.
        T.Dispose()
    End Sub

    Private Function Export(ByVal F As STform) As String
        ' A GUID in the name keeps each export apart from others in the temp folder.
        Dim Name = Path.Combine(Path.GetTempPath(), "import_" & Guid.NewGuid.ToString & ".txt")
        ClickWithFile(F.ExportMweasuresTableToolStripMenuItem, F.SaveFileDialog, Name)
        Return Name
    End Function

    <Fact>
    Public Sub ExportedTableImportsBackToTheSameTable()
        Run(Sub()
                Dim F = MainForm()
                GP.MeasureName(2) = "Roof insulation"
                GP.Saving_Heat(3).Set_EnergyValue(45000000.0)
                F.DrawData()
                Dim First = Export(F)
                ' The table is scrambled and cut to 2 measures. The import must then restore all 6
                ' measures and their values by itself.
                GP.MeasureName(2) = "-"
                GP.Investment(1).Result = 1
                GP.BuildingValue = 0
                GP.Saving_Heat(3).Set_CostValue(0)
                GP.SetNumber(2)
                ClickWithFile(F.ImportMeasuresTableToolStripMenuItem, F.OpenFileDialog, First)
                Assert.Equal(6, GP.NoMeasures)
                Dim Again = Export(F)
                ' Every line after the first must match between the two exports.
                Assert.Equal(File.ReadAllLines(First).Skip(1), File.ReadAllLines(Again).Skip(1))
                Assert.Contains(vbTab & "Roof insulation" & vbTab, File.ReadAllText(Again))
                ' Format uses the current culture, so the expected text has the same decimal
                ' separator as the exported number.
                Assert.Contains(vbTab & "1" & vbTab & Format(45000000.0, "0.00") & vbTab, File.ReadAllText(Again))
            End Sub)
    End Sub

    <Fact>
    Public Sub Version1FileLoads()
        Run(Sub()
                Dim F = MainForm()
                Dim Saved = Export(F)
                Dim Name = Path.Combine(Path.GetTempPath(), "import_v1_" & Guid.NewGuid.ToString & ".txt")
                ' This builds a tab-separated file with decimal commas. Lines after EndOfData must
                ' not be read, so the title stays "Old school". The asserts expect 400 as 400000,
                ' 50 as 50000000, 2,5 as 2500 and 1500 as 1500.
                File.WriteAllText(Name, Join({"FileVersion" & vbTab & "1", "Title" & vbTab & "Old school", "Nrog" & vbTab & "3",
                    "KrPerKwh_V" & vbTab & "0,8", "KrPerKwh_El" & vbTab & "1,2", "AreaT" & vbTab & "1500", "VPrim" & vbTab & "1",
                    "TotStart_V" & vbTab & "120", "MyName" & vbTab & "0" & vbTab & "Roof", "MyKost" & vbTab & "0" & vbTab & "400",
                    "MyVBespkWh" & vbTab & "0" & vbTab & "50", "MyName" & vbTab & "1" & vbTab & "Windows", "MyOBesp" & vbTab & "1" & vbTab & "2,5",
                    "MyName" & vbTab & "2" & vbTab & "Heat pump", "MyEBespkWh" & vbTab & "2" & vbTab & "-40", "Colur" & StrDup(13, vbTab) & "1", "EndOfData", "Title" & vbTab & "Ignored"}, vbCrLf))
                Try
                    ClickWithFile(F.ImportFileFromVersion1ToolStripMenuItem, F.OpenFileDialog, Name)
                    Assert.Equal(3, GP.NoMeasures)
                    Assert.Equal("[" & L.UText(F, "OLDFILEIMPORT") & " - Old school]", F.Text)
                    Assert.Equal(1500.0, GP.AreaOfBuilding_Get(), 6)
                    ' Measure indices are found by name, so the test does not depend on the order
                    ' the import uses.
                    Dim Roof = Array.IndexOf(GP.MeasureName, "Roof")
                    Dim Pump = Array.IndexOf(GP.MeasureName, "Heat pump")
                    Assert.Equal(400000.0, GP.Investment(Roof).Result, 3)
                    Assert.Equal(50000000.0, GP.Saving_Heat(Roof).Energy.Result, 3)
                    Assert.Equal(40000.0, GP.Saving_Heat(Roof).Cost.Result, 3)
                    Assert.Equal(-40000000.0, GP.Saving_El(Pump).Energy.Result, 3)
                    Assert.Equal(180000000.0, GP.Saving_Heat(0).Energy_After.Result, 3)
                    Assert.Equal(2500.0, GP.Saving_Aux_Cost_After(0).Result, 3)
                Finally
                    ' Back to the example's table for the tests that follow.
                    ClickWithFile(F.ImportMeasuresTableToolStripMenuItem, F.OpenFileDialog, Saved)
                End Try
            End Sub)
    End Sub
End Class
