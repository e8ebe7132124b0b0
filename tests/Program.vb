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
                            Action()
                        Catch ex As Exception
                            Failure = ex
                        End Try
                    End Sub)
        If Failure IsNot Nothing Then Throw New Exception(Failure.Message, Failure)
    End Sub

    ''' <summary>
    ''' STform as My.Application starts it, with a settings file in English, showing the example
    ''' project. Later calls give the same window back.
    ''' </summary>
    Public Function MainForm() As STform
        If Not TotalTool_2015.My.MyProject.Forms.STform.Visible Then
            Directory.CreateDirectory(Path.GetDirectoryName(IniFile))
            If Not File.Exists(IniFile) Then File.WriteAllText(IniFile, "<LANGUAGE>English</>" & vbCrLf & "<CURRENCY>euro</>" & vbCrLf)
            TotalTool_2015.My.MyProject.Forms.STform.Show()
            Pump()
        End If
        Return TotalTool_2015.My.MyProject.Forms.STform
    End Function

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
