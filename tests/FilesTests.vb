Imports System.Globalization
Imports System.Threading

Public Class FilesTests
    ''' <summary>
    ''' File > Save as after its dialog (STform.SaveAsToolStripMenuItem_Click).
    ''' </summary>
    Private Sub Save(ByVal FileName As String)
        General.RentLines.Export(GP.StoredRenteLines)
        GP.SaveData(FileName)
    End Sub

    ''' <summary>
    ''' File > Load after its dialog and checks (STform.LoadToolStripMenuItem_Click).
    ''' </summary>
    Private Sub Load(ByVal F As STform, ByVal FileName As String)
        GP.ReadData(FileName)
        General.RentLines.Import(GP.StoredRenteLines)
        Recalc(F)
    End Sub

    ''' <summary>
    ''' What File > Load (and the start) does with the prices and measures before drawing.
    ''' </summary>
    Private Sub Recalc(ByVal F As STform)
        GP.SetPriceInt()
        For i = 1 To GP.NoMeasures
            For Each S In {GP.Saving_Heat(i), GP.Saving_El(i), GP.Saving_El_Int(i), GP.Saving_Cool(i), GP.Saving_Water(i)}
                If GP.Energy_As_Input Then S.Set_EnergyBlank() Else S.Set_CostBlank()
            Next
            GP.Result(i).Rent_Measure.Result = GP.CalculateRent_Index(i)
        Next
        F.Fresh_up()
    End Sub

    ''' <summary>
    ''' SetNumber's results for each measure and both sums, with inputs that it does not read.
    ''' </summary>
    Private Function Results() As List(Of Object)
        Dim R As New List(Of Object) From {GP.Name, GP.Currency, GP.Text_dx(1), GP.Extraline_1.Enable, General.RentLines.Line(2).Rent, General.RentLines.DemandRent}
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
                Dim Original = Path.GetTempFileName()
                Save(Original)
                Try
                    Job(F)
                Finally
                    Load(F, Original)
                    File.Delete(Original)
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub ChangedProjectSavedThenNewThenLoadedGivesTheSameResults()
        OnProject(Sub(F)
                      Dim FileName = Path.GetTempFileName()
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
                      Recalc(F)
                      Dim Before = Results()
                      Save(FileName)
                      Assert.Equal("Hus A", GetInfoFromProjectFile_Tag(FileName, "<Project>"))

                      F.Nr_OfNewMeasure.Text = "3"
                      F.NewMeasure_OkButton.PerformClick()
                      General.RentLines.Reset()
                      Load(F, FileName)
                      Assert.Equal(Before, Results())
                      Assert.Equal(7, GP.NoMeasures)
                      File.Delete(FileName)
                  End Sub)
    End Sub

    <Fact>
    Public Sub FileSavedWithDecimalCommaLoadsWithDecimalPoint()
        OnProject(Sub(F)
                      Dim Culture = Thread.CurrentThread.CurrentCulture
                      Dim FileName = Path.GetTempFileName()
                      Try
                          Thread.CurrentThread.CurrentCulture = New CultureInfo("sv-SE")
                          GP.SetPrice(612.5, 900, 25, 700)
                          Recalc(F)
                          Dim Before = Results()
                          Save(FileName)
                          Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
                          Load(F, FileName)
                          Assert.Equal(Before, Results())
                      Finally
                          Thread.CurrentThread.CurrentCulture = Culture
                          File.Delete(FileName)
                      End Try
                  End Sub)
    End Sub
End Class
