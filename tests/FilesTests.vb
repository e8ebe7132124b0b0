Imports System.Globalization
Imports System.Threading

Public Class FilesTests
    ''' <summary>
    ''' SetNumber's results for each measure and both sums, with inputs that it does not read.
    ''' </summary>
    Private Function Results() As List(Of Object)
        ' The six project-level values come first. Then seven results are added for each measure
        ' index 0 through NoMeasures, and for 999 and 1000. Assert.Equal on two such lists
        ' compares every entry in order, so a different measure count also shows up as a different
        ' list length.
        Dim R As New List(Of Object) From {GP.Name, GP.Currency, GP.Text_dx(1), GP.Extraline_1.Enable, General.RentLines.Line(2).Rent, General.RentLines.DemandRent}
        ' Enumerable.Range(0, NoMeasures + 1) yields 0 up to NoMeasures. With 6 measures that is
        ' 0..6, then 999 and 1000: nine indices in all.
        For Each i In Enumerable.Range(0, GP.NoMeasures + 1).Concat({999, 1000})
            R.AddRange({GP.MeasureName(i), GP.Investment(i).Result, GP.Saving_Total(i).Cost.Result, GP.Saving_Total(i).Energy_After.Result, GP.Result(i).Rent_Measure.Result, GP.Result(i).Rent_Acc.Result, GP.LCC(i).Total.Result})
        Next
        Return R
    End Function

    ''' <summary>
    ''' Runs Job on the main window, then loads back the project it had before.
    ''' </summary>
    Private Sub OnProject(ByVal Job As Action(Of STform))
        Run(Sub()
                Dim F = MainForm()
                ' The current project is saved to a temp file before Job runs, so that anything
                ' Job changes can be undone.
                Dim Original = Path.GetTempFileName()
                SaveProject(Original)
                Try
                    Job(F)
                Finally
                    ' This sits in Finally, so the saved project is loaded back even when an
                    ' assertion in Job throws. Later tests then start from the same project. The
                    ' file is deleted only after it has been read back.
                    LoadProject(F, Original)
                    File.Delete(Original)
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub ChangedProjectSavedThenNewThenLoadedGivesTheSameResults()
        OnProject(Sub(F)
                      Dim FileName = Path.GetTempFileName()
                      ' This opens the indata window and adds one row. The check below for 7
                      ' measures after loading expects this extra row.
                      F.IndataToolStripMenuItem.PerformClick()
                      F.AddRow_Button.PerformClick()
                      GP.Name = "Hus A"
                      GP.Currency = "SEK"
                      GP.Investment(2).SetValueFromText("420")
                      GP.SetPrice(700, 900, 25, 700)
                      GP.Extraline_1.Enable = True
                      GP.Text_dx(1) = 12.5
                      General.RentLines.Line(2).Rent = 7
                      General.RentLines.DemandRent = False
                      ' Recalc runs before Before is taken, so the results reflect every edit made
                      ' above.
                      Recalc(F)
                      Dim Before = Results()
                      SaveProject(FileName)
                      ' This reads the project name straight from the saved file, under its
                      ' <Project> tag, without loading it.
                      Assert.Equal("Hus A", GetInfoFromProjectFile_Tag(FileName, "<Project>"))

                      ' A new project with 3 measures is made, and the rent lines are reset. The
                      ' loaded file must then bring back every value itself, rather than leaving
                      ' it from the state in memory.
                      F.Nr_OfNewMeasure.Text = "3"
                      F.NewMeasure_OkButton.PerformClick()
                      General.RentLines.Reset()
                      LoadProject(F, FileName)
                      Assert.Equal(Before, Results())
                      ' Seven, not the 3 of the new project, shows that the measure count came
                      ' from the file.
                      Assert.Equal(7, GP.NoMeasures)
                      File.Delete(FileName)
                  End Sub)
    End Sub

    <Fact>
    Public Sub FileSavedWithDecimalCommaLoadsWithDecimalPoint()
        OnProject(Sub(F)
                      ' The thread's culture is kept so that Finally can put it back. Otherwise
                      ' the tests that follow would run under en-US.
                      Dim Culture = Thread.CurrentThread.CurrentCulture
                      Dim FileName = Path.GetTempFileName()
                      Try
                          ' sv-SE writes a decimal comma and en-US a decimal point. A price with a
                          ' fraction, 612.5, makes any culture-dependent write or read show up as
                          ' a change in Results after loading.
                          Thread.CurrentThread.CurrentCulture = New CultureInfo("sv-SE")
                          GP.SetPrice(612.5, 900, 25, 700)
                          Recalc(F)
                          Dim Before = Results()
                          SaveProject(FileName)
                          Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
                          LoadProject(F, FileName)
                          Assert.Equal(Before, Results())
                      Finally
                          Thread.CurrentThread.CurrentCulture = Culture
                          File.Delete(FileName)
                      End Try
                  End Sub)
    End Sub
End Class
