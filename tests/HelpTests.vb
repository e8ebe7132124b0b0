Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Class HelpTests
    ''' <summary>
    ''' A web proxy on 127.0.0.1 that answers the next request with the info file of the given
    ''' latest version; with Nothing its port is closed, as when the program is offline.
    ''' </summary>
    Private Shared Function InfoProxy(ByVal Latest As String) As WebProxy
        ' Port 0 lets the system pick a free port, which is then read back from LocalEndpoint.
        Dim Listener As New TcpListener(IPAddress.Loopback, 0)
        Listener.Start()
        Dim Port = CType(Listener.LocalEndpoint, IPEndPoint).Port
        If Latest Is Nothing Then
            ' The listener stops at once, so nothing listens on the port and a connection to it
            ' fails, as when offline.
            Listener.Stop()
        Else
            Dim T As New Thread(Sub()
                                    ' Request lines are read up to the blank line that ends the
                                    ' HTTP header. ReadLine returns Nothing at the end of the
                                    ' stream, and VB treats Nothing as equal to "", so the loop
                                    ' ends then as well.
                                    Using C = Listener.AcceptTcpClient(), S = C.GetStream(), R As New StreamReader(S), W As New StreamWriter(S)
                                        While R.ReadLine() <> ""
                                        End While
                                        ' HTTP/1.0 is used with no Content-Length, so closing the
                                        ' connection at End Using is what marks the end of the
                                        ' body.
                                        W.Write("HTTP/1.0 200 OK" & vbCrLf & vbCrLf & "<LatestVersion>" & Latest & "</>" & vbCrLf & "<LatestVersionDate>2019-01-15</>" & vbCrLf)
                                    End Using
                                    ' Only one connection is accepted, so each proxy answers a
                                    ' single request.
                                    Listener.Stop()
                                End Sub)
            ' As a background thread, a listener that is never contacted does not keep the test
            ' process alive.
            T.IsBackground = True
            T.Start()
        End If
        ' Requests sent through this proxy reach the listener on the chosen port.
        Return New WebProxy("http://127.0.0.1:" & Port)
    End Function

    <Fact>
    Public Sub SettingsComeBackAfterExitAndANewStart()
        Run(Sub()
                ' The proxy is set before MainForm, so any request made while the form starts
                ' meets a closed port.
                WebRequest.DefaultWebProxy = InfoProxy(Nothing)
                Dim F = MainForm()
                ' The settings file is snapshotted so Finally can write it back unchanged.
                Dim Before = File.ReadAllText(IniFile)
                Dim Old() As Boolean = {GP.Energy_As_Input, P.ProgramAdvanced_Mode, P.PDF, P.Word2007}
                P.SetColumns(CI)
                Dim Columns = P.Columns
                Dim Shown = CI.SelectedColumnListPointerNr
                Try
                    GP.Currency = "SEK" : GP.CoolEnabled = True : GP.Energy_As_Input = True
                    P.ProgramAdvanced_Mode = True : P.PDF = True : P.Word2007 = False
                    CI.SelectedColumnListPointerNr = Shown - 1
                    ChangedData = False
                    F.Close()
                    ' The values are cleared in memory after Close. The asserts below can then
                    ' pass only if the new MainForm reads them back.
                    GP.Currency = "" : GP.CoolEnabled = False : GP.Energy_As_Input = False
                    P.ProgramAdvanced_Mode = False : P.PDF = False : P.Word2007 = True
                    F = MainForm()
                    Assert.Equal("SEK", GP.Currency)
                    Assert.True(GP.CoolEnabled)
                    Assert.True(GP.Energy_As_Input)
                    Assert.True(P.ProgramAdvanced_Mode)
                    Assert.False(Program_EditMode)
                    Assert.True(P.PDF)
                    Assert.False(P.Word2007)
                    Assert.Equal(Shown - 1, CI.SelectedColumnListPointerNr)
                Finally
                    ChangedData = False
                    F.Close()
                    ' Finally restores memory, columns and the settings file before MainForm, so
                    ' the next form starts from the original settings.
                    GP.Energy_As_Input = Old(0) : P.ProgramAdvanced_Mode = Old(1) : P.PDF = Old(2) : P.Word2007 = Old(3)
                    P.Columns = Columns
                    File.WriteAllText(IniFile, Before)
                    MainForm()
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub SvenskaShowsTheMenusInSwedish()
        Run(Sub()
                WebRequest.DefaultWebProxy = InfoProxy(Nothing)
                Dim F = MainForm()
                Dim Before = File.ReadAllText(IniFile)
                Try
                    ChangedData = False
                    F.Close()
                    ' The settings file is replaced with just two tags, and the menu text is
                    ' checked on the next start.
                    File.WriteAllText(IniFile, "<LANGUAGE>Svenska</>" & vbCrLf & "<CURRENCY>kr</>" & vbCrLf)
                    F = MainForm()
                    Assert.Equal("Arkiv", F.FileToolStripMenuItem.Text)
                Finally
                    ChangedData = False
                    F.Close()
                    File.WriteAllText(IniFile, Before)
                    MainForm()
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutOffersOnlyANewerVersion()
        Run(Sub()
                WebRequest.DefaultWebProxy = InfoProxy(Nothing)
                MainForm()
                ' The cases are two other versions, the same version, and Nothing, which means
                ' offline. The update button should appear only for a version different from
                ' ThisVersion.
                For Each Latest In {"9.0.0", "10.0.0", ThisVersion, Nothing}
                    ' A fresh proxy is needed for each case, because each one answers only a
                    ' single request.
                    WebRequest.DefaultWebProxy = InfoProxy(Latest)
                    Using A As New About
                        A.Show()
                        Assert.Contains(ThisVersion, A.ThisVersionText.Text)
                        ' Both labels and the button must fit inside the About window's client
                        ' area.
                        Assert.True(A.LatestVersionText.Bottom <= A.ClientSize.Height)
                        If Latest IsNot Nothing AndAlso Latest <> ThisVersion Then
                            Assert.Contains(Latest, A.LatestVersionText.Text)
                            Assert.True(A.Update_Button.Visible And A.Update_Button.Bottom <= A.ClientSize.Height)
                        Else
                            Assert.Equal("This is the latest version", A.LatestVersionText.Text)
                            Assert.False(A.Update_Button.Visible)
                        End If
                    End Using
                Next
            End Sub)
    End Sub
End Class
