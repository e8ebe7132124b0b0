Imports System.Threading

''' <summary>
''' Runs the program's forms on one thread of their own, as the program does: My.Forms keeps its
''' default instances per thread, so every form test goes through Run.
''' </summary>
Public Module Program
    Private Host As Control
    Private ReadOnly Started As New ManualResetEventSlim

    Public ReadOnly Property IniFile As String
        Get
            Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "TotalTool_2", "Totaltool_2.ini")
        End Get
    End Property

    Public Sub Run(ByVal Action As Action)
        SyncLock Started
            If Host Is Nothing Then
                Dim T As New Thread(Sub()
                                        Host = New Control
                                        Host.CreateControl()
                                        Dim H = Host.Handle
                                        Started.Set()
                                        Application.Run()
                                    End Sub)
                T.IsBackground = True
                T.SetApartmentState(ApartmentState.STA)
                T.Start()
                Started.Wait()
            End If
        End SyncLock
        Dim Failure As Exception = Nothing
        Host.Invoke(Sub()
                        Try
                            ' Each test starts from the example project.
                            If TotalTool_2015.My.MyProject.Forms.STform.Visible Then LoadProject(TotalTool_2015.My.MyProject.Forms.STform, Example)
                            Action()
                        Catch ex As Exception
                            Failure = ex
                        End Try
                    End Sub)
        If Failure IsNot Nothing Then Throw New Exception(Failure.Message, Failure)
    End Sub

    Private ReadOnly Example As String = Path.GetTempFileName()

    ''' <summary>
    ''' STform as My.Application starts it, with a settings file in English, showing the example
    ''' project. Later calls give the same window back.
    ''' </summary>
    Public Function MainForm() As STform
        Dim F = TotalTool_2015.My.MyProject.Forms.STform
        If Not F.Visible Then
            Directory.CreateDirectory(Path.GetDirectoryName(IniFile))
            If Not File.Exists(IniFile) Then File.WriteAllText(IniFile, "<LANGUAGE>English</>" & vbCrLf & "<CURRENCY>euro</>" & vbCrLf)
            F.Show()
            Pump()
            SaveProject(Example)
        End If
        Return F
    End Function

    ''' <summary>
    ''' File > Save as after its dialog (STform.SaveAsToolStripMenuItem_Click).
    ''' </summary>
    Public Sub SaveProject(ByVal FileName As String)
        General.RentLines.Export(GP.StoredRenteLines)
        GP.SaveData(FileName)
    End Sub

    ''' <summary>
    ''' File > Load after its dialog and checks (STform.LoadToolStripMenuItem_Click).
    ''' </summary>
    Public Sub LoadProject(ByVal F As STform, ByVal FileName As String)
        GP.ReadData(FileName)
        General.RentLines.Import(GP.StoredRenteLines)
        Recalc(F)
    End Sub

    ''' <summary>
    ''' What File > Load (and the start) does with the prices and measures before drawing.
    ''' </summary>
    Public Sub Recalc(ByVal F As STform)
        GP.SetPriceInt()
        BlankSavings()
        For i = 1 To GP.NoMeasures
            GP.Result(i).Rent_Measure.Result = GP.CalculateRent_Index(i)
        Next
        F.Fresh_up()
    End Sub

    ''' <summary>
    ''' Lets the forms' timers and queued events run.
    ''' </summary>
    Public Sub Pump(Optional ByVal Milliseconds As Integer = 300)
        Dim Until = Now.AddMilliseconds(Milliseconds)
        While Now < Until
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub
End Module
