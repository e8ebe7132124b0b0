' Shows the about box: its captions come from L, then a text file is read over HTTP to find the
' latest released version. That version is compared with General.ThisVersion to decide whether the
' update button and download text are shown and how tall the form becomes. If the download fails,
' a string built from the running version is parsed instead, so no update is offered. The two link
' handlers open web pages through Process.Start.
Imports System.IO
Imports System.Net
Public Class About
    Public FormLanguage As String = ""

    Private Sub About_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        L.RenameForm(Me)

        Me.Text = L.UText(Me, "metext")

        Text_1.Text = L.Text(Me, "about_text_1")
        Text_2.Text = L.Text(Me, "about_text_2")
        Text_3.Text = L.Text(Me, "about_text_3")
        Text_4.Text = L.Text(Me, "about_text_4")
        Text_5.Text = L.Text(Me, "about_text_5")

        FinansLink.Text = "WWW.ORG-SITE.EXAMPLE"

        Dim UrlString As String = "http://www.org-site.example/Totaltool_2_info.txt"

        Dim myWebClient As New WebClient
        Dim mystreamreader As System.IO.StreamReader = Nothing
        ' Only a WebException is caught here; the reader then stays Nothing and the fallback
        ' string below is used.
        Try
            mystreamreader = New System.IO.StreamReader(myWebClient.OpenRead(UrlString))
        Catch ex As WebException
        End Try
        ' The fallback has the same shape as the remote text, so both go through the same parsing.
        Dim MyStr = "<LatestVersion>" + General.ThisVersion + "</><LatestVersionDate>" + General.ThisDate + "</>"
        If mystreamreader IsNot Nothing Then
            MyStr = mystreamreader.ReadToEnd()
            mystreamreader.Close()
        End If
        Dim MyStr2 = Replace(MyStr, "</>", "")
        Dim MyStr3 = Replace(MyStr2, Chr(13), "")
        Dim MyStr4 = Replace(MyStr3, Chr(10), "")
        ' With the closing markers and line breaks removed and every '>' turned into '<', a split
        ' on '<' puts the version at index 2 and the date at index 4, e.g.
        ' "<LatestVersion>V</><LatestVersionDate>D</>" splits into "", "LatestVersion", "V",
        ' "LatestVersionDate", "D".
        Dim MyStr5 = Replace(MyStr4, ">", "<")

        Dim MyParts() As String
        MyParts = Split(MyStr5, "<")


        ThisVersionText.Text = L.Text(Me, "Version") + " " + General.ThisVersion + " " + L.Text(Me, "Date") + " " + General.ThisDate

        ' Versions are compared through VersionKey, not as raw strings; an equal key, as with the
        ' fallback, takes the Else branch.
        If VersionKey(MyParts(2)) > VersionKey(General.ThisVersion) Then
            LatestVersionText.Text = L.Text(Me, "Latest avilably version are") + " " + MyParts(2) + " " + L.Text(Me, "with date") + " " + MyParts(4)

            Update_Button.Visible = True
            DownloadInfo_Label.Visible = True
            DownloadInfo_Label.Text = L.Text(Me, "Download instruction")
            ' The taller form uncovers the download text and the button; their places follow the form's scaling.
            Me.ClientSize = New Size(Me.ClientSize.Width, Update_Button.Bottom + 22)
        Else
            LatestVersionText.Text = "This is the latest version"
            Update_Button.Visible = False
            DownloadInfo_Label.Visible = False
            ' Cuts the form off just below the latest-version text.
            Me.ClientSize = New Size(Me.ClientSize.Width, LatestVersionText.Bottom + 9)
        End If

    End Sub

    Private Sub Cancel_Click(sender As System.Object, e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub FinansLink_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles FinansLink.LinkClicked

        Dim MyString =
        "http://www.org-site.example"
        Process.Start(MyString)

    End Sub

    Private Sub Update_Button_Click(sender As Object, e As EventArgs) Handles Update_Button.Click

        Dim MyString =
        "http://org-site.example/totalmetodiken/totalverktyget/"
        Process.Start(MyString)

    End Sub
End Class
