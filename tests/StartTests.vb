''' <summary>
''' Checks that the main window opens on the example project, with six measures, the first
''' investment 350000 and a drawn graph.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub MainWindowOpensWithTheExampleProject()
        Run(Sub()
                Dim F = MainForm()
                Assert.True(F.Visible)
                Assert.Equal(6, GP.NoMeasures)
                Assert.Equal(350000.0, GP.Investment(1).Result, 3)
                Assert.True(F.UpAndRunning)
                Pump()
                Assert.NotNull(F.PB.Image)
            End Sub)
    End Sub
End Class
