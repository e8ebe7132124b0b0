Imports System.Globalization
Imports System.IO


Imports VALVIREX
Imports TotalTool_2015.PrintMothod
Imports TotalTool_2015.DataClass

Partial Public Class STform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Asks to save only when ChangedData is True. MsgBox returns 6 for Yes, which runs the Save
    ''' menu handler, and 2 for Cancel, which stops the close; No (7) simply lets closing go on. The
    ''' settings and language-file steps below run after the question whatever the answer was.
    ''' </summary>
    Private Sub STform_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim S As String

        Dim Message As Integer

        If ChangedData = True Then
            Message = MsgBox(L.UText(Me, "Do you want to save your data?"), vbYesNoCancel)
            If Message = 6 Then SaveToolStripMenuItem_Click(sender, e)
            If Message = 2 Then e.Cancel = True
        End If

        ' The settings file lives in the per-user application-data folder, the same path
        ' Form1_Load reads first, and it is only written when WriteIni is True.
        S = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TotalTool_2\" & "Totaltool_2.ini"

        If WriteIni = True Then
            WriteInifile(S)
        End If

        ' In edit mode, two language files are written into program_directory on every close.
        If Program_EditMode = True Then
            L.PrintFile_S(program_directory & "\" & "Svenska_n.xml")
            L.PrintFile_E(program_directory & "\" & "English_n.xml")
        End If

    End Sub

    Private Sub Update_Button_Click(sender As Object, e As EventArgs) Handles Update_Button.Click
        ' Centres the panel in the client area. For example, a width of 800 and a panel 300 wide
        ' give Left = 250; an odd difference is rounded when the Double result is stored in the
        ' Integer property.
        UpdatingPanel.Left = (Me.ClientRectangle.Width - UpdatingPanel.Width) / 2
        UpdatingPanel.Top = (Me.ClientRectangle.Height - UpdatingPanel.Height) / 2

        NewUpdate_Panel.Visible = False
        Dim S As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TotalTool_2"
        UpdatingPanel.Visible = True

        ' Any earlier installer in the same folder is removed before the new download targets the
        ' same file name.
        If System.IO.File.Exists(S & "\totaltool_2_setup.exe") Then
            System.IO.File.Delete(S & "\totaltool_2_setup.exe")
        End If


        ' httpclient is not declared here, so it outlives this handler while the download runs.
        ' The completion handler is attached before the asynchronous download starts, so
        ' Downloaded is called when the file is finished.
        httpclient = New Net.WebClient
        AddHandler httpclient.DownloadFileCompleted, AddressOf Downloaded
        httpclient.DownloadFileAsync(New Uri("https://www.totaltool-updates.example/totaltool_2_setup.exe"), S & "\totaltool_2_setup.exe")


    End Sub

    Private Sub UpdateLater_Button_Click(sender As Object, e As EventArgs) Handles UpdateLater_Button.Click
        NewUpdate_Panel.Visible = False
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim DG_Energy_Lumn As DataGridViewButtonColumn
        Dim DG_EnergySum_Lumn As DataGridViewButtonColumn

        Dim S As String
        Dim A() As String = New String(4) {}
        Dim Energy_As_Input As Boolean
        Dim DirectoryPath As String
        Dim Temp() As String

        ' Builds "major.minor.patch" from the three version numbers with no decimals. For example,
        ' {2, 1, 5} becomes "2.1.5". The update check below compares ThisVersion with the
        ' downloaded text.
        A(0) = Format(Version_nr(0), "0")
        A(1) = "."
        A(2) = Format(Version_nr(1), "0")
        A(3) = "."
        A(4) = Format(Version_nr(2), "0")
        ThisVersion = String.Concat(A)
        ThisDate = Format(Version_date, "yyyy-MM-dd")

        ResetTextpositionsToolStripMenuItem.Visible = False

        ' Taken from the current culture and later handed to GP, so number formatting follows the
        ' user's regional settings.
        DecimalSeparator = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator

        program_directory = My.Application.Info.DirectoryPath

        AppPartName = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & "TotalTool_2"

        ' Creates the per-user folder on first run so that the settings file can be written there
        ' on close.
        If Not Directory.Exists(AppPartName) Then Directory.CreateDirectory(AppPartName)

        ' These defaults are in place before any settings file is read, so Readinifile only has to
        ' override what it contains.
        Energy_As_Input = True
        GP.Currency = "Euro"
        ' The example's energy kinds, unless the settings file gives others.
        GP.CoolEnabled = False
        GP.PowerEnabled = False
        GP.SplitElEnabled = True
        GP.WaterEnabled = False

        S = AppPartName & "\" & "Totaltool_2.ini"

        ' The lookup order is the per-user settings file, then one next to the program, and only
        ' if neither exists the defaults from the culture plus the language chooser.
        If System.IO.File.Exists(S) Then
            Readinifile(S)
        Else
            S = program_directory & "\" & "Totaltool_2.ini"

            If System.IO.File.Exists(S) Then
                Readinifile(S)

            Else  'Default
                GP.Currency = "Euro"

                ' The language comes from the culture's display name with the part from "("
                ' onwards dropped. For example, "Swedish (Sweden)" gives "Swedish", which becomes
                ' "Svenska". Both spellings are accepted because the display name may be in
                ' English or Swedish, and UCase makes the test case-blind.
                DirectoryPath = CultureInfo.CurrentCulture.DisplayName
                Temp = DirectoryPath.Split("(")
                Language = Trim(Temp(0))

                If UCase(Language) = "SWEDISH" Then Language = "Svenska"
                If UCase(Language) = "SVENSKA" Then Language = "Svenska"

                If Language = "Svenska" Then
                    GP.Currency = "kr"
                Else
                    Language = "English"
                    GP.Currency = "euro"
                End If

                ' Waits for the chooser without showing it modally: the main form is disabled, and
                ' DoEvents keeps messages flowing until other code sets Pause back to False.
                SelectLanguageForm.Show()
                System.Windows.Forms.Application.DoEvents()
                Pause = True
                Me.Enabled = False

                While Pause = True
                    System.Windows.Forms.Application.DoEvents()
                End While
                Me.Enabled = True
            End If

        End If

        ' Keeps the loaded input mode, because the example setup below forces GP.Energy_As_Input
        ' to False and it is written back near the end.
        Energy_As_Input = GP.Energy_As_Input

        ' When run from a build folder, program_directory is cut to its first two levels. For
        ' example, "C:\Proj\bin\Release" gives index1 = 3 and index2 = 8, so Mid(…, 1, 7) =
        ' "C:\Proj".
        If InStr(program_directory, "\Release") > 1 Then
            Dim index1 As Integer = InStr(program_directory, "\")
            Dim index2 As Integer = InStr(Mid(program_directory, index1 + 1), "\") + index1

            program_directory = Mid(program_directory, 1, index2 - 1)

        End If

        ' When the file for the chosen language is missing, only a language other than English or
        ' Svenska falls back to English. A missing English or Svenska file just shows the message,
        ' and no file is read.
        S = program_directory & "\" & Language & "_lan.xml"

        If Not (File.Exists(S)) Then
            If Not Language = "English" And Not Language = "Svenska" Then
                Language = "English"
                S = program_directory & "\" & Language & "_lan.xml"
                If Not (File.Exists(S)) Then
                    MsgBox("Cant find language file! " & vbNewLine & S)
                Else
                    L.ReadFile(S)
                    P.Year = L.Text(Me, P.Year)
                End If

            Else
                MsgBox("Cant find language file! " & vbNewLine & S)
            End If
        Else
            L.ReadFile(S)
            P.Year = L.Text(Me, P.Year)
        End If

        ' New version Update 151031

        Try
            ' The whole update check sits in a Try with an empty Catch, so a timeout, no network
            ' or an error status, which GetResponse raises as an exception, leaves the form
            ' loading with no update panel. The first request only tests for status OK before the
            ' text is read.
            Dim request As Net.WebRequest
            Dim response As Net.WebResponse

            Dim URL As String = "https://www.totaltool-updates.example/Totaltool_2_info.txt"
            Dim httpclient As New Net.WebClient

            request = Net.WebRequest.Create(URL)
            request.Timeout = 30000
            response = request.GetResponse
            Dim IsOk As Boolean = DirectCast(response, Net.HttpWebResponse).StatusCode = Net.HttpStatusCode.OK
            response.Close()
            If IsOk Then

                Dim sr As New StreamReader(httpclient.OpenRead(URL))



                ' Puts together a tag string for the running version and date in the same layout
                ' as the downloaded text.
                A(0) = "<LatestVersion>"
                A(1) = ThisVersion
                A(2) = "</><LatestVersionDate>"
                A(3) = ThisDate
                A(4) = "</>"
                S = String.Concat(A)

                Dim S3 As String = S
                S3 = sr.ReadToEnd()
                sr.Close()
                httpclient.Dispose()
                ' Parsing works on tags. For example, "<LatestVersion>X</><LatestVersionDate>D</>"
                ' loses "</>" and line breaks, and ">" becomes "<", so Split gives "",
                ' "LatestVersion", "X", "LatestVersionDate", "D". That puts the version in
                ' Parts(2) and the date in Parts(4).
                Dim S4 = Replace(S3, "</>", "")
                Dim S5 = Replace(S4, Chr(13), "")
                Dim S6 = Replace(S5, Chr(10), "")
                Dim S7 = Replace(S6, ">", "<")

                Dim Parts() = Split(S7, "<")

                ' The panel is shown only when VersionKey ranks the remote version above the
                ' running one; an equal or older version shows nothing.
                If VersionKey(Parts(2)) > VersionKey(ThisVersion) Then
                    ThisVersionText.Text = L.Text(About, "Version") & " " & ThisVersion & " " & L.Text(About, "Date") & " " & ThisDate
                    LatestVersionText.Text = L.Text(About, "Latest avilably version are") & " " & Parts(2) & " " & L.Text(About, "with date") & " " & Parts(4)
                    Update_Button.Visible = True
                    DownloadInfo_Label.Visible = True
                    DownloadInfo_Label.Text = L.Text(About, "Download instruction")

                    NewUpdate_Panel.Visible = True
                    ' Centred the same way as UpdatingPanel in Update_Button_Click.
                    NewUpdate_Panel.Left = (Me.ClientRectangle.Width - NewUpdate_Panel.Width) / 2
                    NewUpdate_Panel.Top = (Me.ClientRectangle.Height - NewUpdate_Panel.Height) / 2
                End If

            End If

        Catch ex As Exception
        End Try

        ' New version Update 151031 slut

        GP.ScaleOf_BeforeAfter.Energy.IndexMode = 2

        CI.SetText()

        P.GetColumns(CI)

        L.RenameForm(Me)

        ' Cleared so that loading the example data does not make FormClosing ask to save.
        ChangedData = False

        GP.DecimalSeparator = DecimalSeparator
        ' Reset clears what the settings file gave: SetGP puts the currency and the multipliers
        ' back, and the energy kinds are kept.
        Dim Kinds() As Boolean = {GP.CoolEnabled, GP.PowerEnabled, GP.SplitElEnabled, GP.WaterEnabled}
        GP.Reset()
        SetGP()
        GP.AreaOfBuilding_Set(8500.0)
        ' Stays False while the example is built, so the blanking loop below takes its cost
        ' branch. The loaded value is restored just before the grid setup.
        GP.Energy_As_Input = False
        GP.SetPrice(0.6, 0.9, 25, 0.7)
        GP.SetPowerPrice(0.6, 0.9, 25, 0.7)

        GP.SpecialMulti.Sort_Energy_Index = 2
        GP.SpecialMulti.Sort_Energy = "MWh"
        GP.SpecialMulti.Sort_Energy = "MWh"
        GP.SpecialMulti.Sort_Savingcost_Index = 1
        GP.SpecialMulti.Sort_Savingcost = L.Text(Me, "kkr")
        GP.SpecialMulti.Sort_Investment_Index = 1
        GP.SpecialMulti.Sort_Investment = L.Text(Me, "kkr")

        GP.SpecialMulti_Water.Sort_Savingcost_Index = 0
        GP.SpecialMulti_Water.Sort_Savingcost = L.Text(Me, "kkr")

        GP.SpecialMulti.Sort_Power = "kW"
        GP.SpecialMulti.Sort_Powercost = L.UText(Me, "k") & Currency

        GP.Name = L.Text(Me, "Total concept")

        GP.SetPresentEnergy(935.0, 382.5, 255.0, 0, 0)

        Dim tempi As Double = GP.Saving_Heat(0).Energy_After.Result
        Dim tempx As Double = GP.Saving_Heat(0).Energy_After_Value

        GP.SetPresentPowerCost_Aux(54)
        GP.SetPresentCost_Aux(54)
        GP.BuildingValue = 2300000

        ' The numeric arguments are passed as text, and several use a comma as the decimal mark;
        ' how they are read is up to Set_CostMeasure_No. The measure numbers 1 to 6 match the loop
        ' and the SetNumber(6) below.
        Set_CostMeasure_No(GP, 1, L.Text(Me, "Test_Text_1"), "350", "15", "0", "147", "0", "0")

        Set_CostMeasure_No(GP, 2, L.Text(Me, "Test_Text_3"), "350", "15", "78", "1,80", "0", "0")
        Set_CostMeasure_No(GP, 3, L.Text(Me, "Test_Text_4"), "400", "40", "82", "-1,80", "0", "0")
        Set_CostMeasure_No(GP, 4, L.Text(Me, "Test_Text_5"), "2700", "15", "130", "64", "0", "0")
        Set_CostMeasure_No(GP, 5, L.Text(Me, "Test_Text_6"), "1200", "40", "35", "-0,90", "0", "0")
        Set_CostMeasure_No(GP, 6, L.Text(Me, "Test_Text_7"), "3500", "040", "36", "0", "0", "0")

        ' Only some measures get power values; indexes follow the measure numbers above.
        GP.Saving_Heat(1).Set_PowerValueFromText("3,23")
        GP.Saving_Heat(2).Set_PowerValueFromText("2,23")
        GP.Saving_El(2).Set_PowerValueFromText("12,23")
        GP.Saving_El(3).Set_PowerValueFromText("0,23")
        GP.Saving_El_Int(1).Set_PowerValueFromText("0,18")
        GP.Saving_El_Int(3).Set_PowerValueFromText("1,23")
        GP.Saving_Cool(2).Set_PowerValueFromText("4")
        GP.Saving_Water(2).Set_PowerValueFromText("2")

        ' The kinds captured before Reset are written back only after all the example measures are
        ' set, so neither Reset nor the setup changes which kinds the user sees.
        GP.CoolEnabled = Kinds(0)
        GP.PowerEnabled = Kinds(1)
        GP.SplitElEnabled = Kinds(2)
        GP.WaterEnabled = Kinds(3)
        '--------

        GP.PowerPrice_System = 0
        ' In each of the four price arrays, indexes 1 to 5 get 0.001; index 0 is not touched here.
        GP.PowerPrice_Compexity = 0
        GP.PowerPrice_Heat(1) = 0.001
        GP.PowerPrice_Heat(2) = 0.001
        GP.PowerPrice_Heat(3) = 0.001
        GP.PowerPrice_Heat(4) = 0.001
        GP.PowerPrice_Heat(5) = 0.001
        GP.PowerPrice_El(1) = 0.001
        GP.PowerPrice_El(2) = 0.001
        GP.PowerPrice_El(3) = 0.001
        GP.PowerPrice_El(4) = 0.001
        GP.PowerPrice_El(5) = 0.001
        GP.PowerPrice_Cool(1) = 0.001
        GP.PowerPrice_Cool(2) = 0.001
        GP.PowerPrice_Cool(3) = 0.001
        GP.PowerPrice_Cool(4) = 0.001
        GP.PowerPrice_Cool(5) = 0.001
        GP.PowerPrice_Water(1) = 0.001
        GP.PowerPrice_Water(2) = 0.001
        GP.PowerPrice_Water(3) = 0.001
        GP.PowerPrice_Water(4) = 0.001
        GP.PowerPrice_Water(5) = 0.001

        tempi = GP.Saving_Heat(0).Energy_After.Result
        tempx = GP.Saving_Heat(0).Energy_After_Value

        ' Called after every price above is in place.
        GP.SetPriceInt()

        ' Because GP.Energy_As_Input is still False here, each of the measures 1 to 6 gets
        ' Set_CostBlank for all five savings kinds; the energy branch runs only if that flag were
        ' True at this point.
        For i = 1 To 6
            If GP.Energy_As_Input = True Then
                GP.Saving_Heat(i).Set_EnergyBlank()
                GP.Saving_El(i).Set_EnergyBlank()
                GP.Saving_El_Int(i).Set_EnergyBlank()
                GP.Saving_Cool(i).Set_EnergyBlank()
                GP.Saving_Water(i).Set_EnergyBlank()
            Else
                GP.Saving_Heat(i).Set_CostBlank()
                GP.Saving_El(i).Set_CostBlank()
                GP.Saving_El_Int(i).Set_CostBlank()
                GP.Saving_Cool(i).Set_CostBlank()
                GP.Saving_Water(i).Set_CostBlank()
            End If
        Next
        '------


        GP.SetNumber(6)

        ' Restores the input mode captured after the settings file was read.
        GP.Energy_As_Input = Energy_As_Input

        Me.Text = L.UText(Me, "Totaltool Version 2")

        DG_EnergySum_Lumn = New DataGridViewButtonColumn
        DG_Energy_Lumn = New DataGridViewButtonColumn

        TableDrawingStatus = True

        With DG_EnergySum_Lumn
            .HeaderText = ""
            .Text = "..."
            .UseColumnTextForButtonValue = True
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            .FlatStyle = FlatStyle.Standard
            .CellTemplate.Style.BackColor = System.Drawing.Color.Honeydew
            .DisplayIndex = 17
            .SortMode = DataGridViewColumnSortMode.NotSortable

        End With

        AdvancedModeToolStripMenuItem.Checked = P.ProgramAdvanced_Mode

        SettingLocation.X = 51
        SettingLocation.Y = 27

        ' The headers fill indexes 1 to 4; index 0 is not set here.
        GeneralHeader(1) = L.UText(Me, "total concept graph")
        GeneralHeader(2) = L.UText(Me, "running costs before and after")
        GeneralHeader(3) = L.UText(Me, "energy consumption before and after")
        GeneralHeader(4) = L.UText(Me, "property value before and after")

        ' Runs after all data and texts are set, so the first drawing uses the finished example.
        Fresh_up()

        SetValueOf_EnergyAsInput(GP.Energy_As_Input)
        SetValueOf_UseAdvancedMenuForInput(P.Indata_in_menu)

        ' Tool Help Message

        TotalConceptToolStripMenuItem1.ToolTipText = L.UText(Me, "Show the typical totalconcept diagram.")
        RunningCostsToolStripMenuItem1.ToolTipText = L.UText(Me, "Show the how the annual cost will decrease by the measures.")
        EnergyConsumptionToolStripMenuItem.ToolTipText = L.UText(Me, "Show the how the annual energy use will decrease by the measures.")
        EnergyConsumptionToolStripMenuItem.ToolTipText = L.UText(Me, "Show the how the annual energy use will decrease by the measures.")
        PropertyValueToolStripMenuItem2.ToolTipText = L.UText(Me, "Show the how the property value will increase by the measures.")


        ' Set last so that STform_Resize_Do, which checks this flag, starts the diagram timer only
        ' once loading has finished.
        UpAndRunning = True
        ' Mono raises no Activated for the first showing, so the first graph is asked for here.
        DiagramTimer.Enabled = True

    End Sub

    ''' <summary>
    ''' Rebuilds the example project on demand, without reading the settings file, running the
    ''' update check or showing the language chooser. Unlike Form1_Load, it fixes the currency and
    ''' the energy kinds instead of keeping the loaded ones. It also gives measure 4 two extra
    ''' non-zero values, and it skips SetPriceInt and the blanking loop.
    ''' </summary>
    Public Sub NewData()
        Dim DG_Energy_Lumn As DataGridViewButtonColumn
        Dim DG_EnergySum_Lumn As DataGridViewButtonColumn

        DecimalSeparator = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        GP.Currency = "Euro"

        Dim Energy_As_Input As Boolean = True
        ' The current input mode survives the reset, since GP.Energy_As_Input is forced False
        ' below and restored at the end; the initial True is always overwritten.
        Energy_As_Input = GP.Energy_As_Input

        ' Cleared first so that a close right after starting new data does not ask to save.
        ChangedData = False

        GP.DecimalSeparator = DecimalSeparator
        GP.Reset()
        GP.AreaOfBuilding_Set(8500.0)
        GP.Energy_As_Input = False
        GP.SetPrice(0.6, 0.9, 25, 0.7)
        GP.SetPowerPrice(0.6, 0.9, 25, 0.7)

        GP.SpecialMulti.Sort_Energy_Index = 2
        GP.SpecialMulti.Sort_Energy = "MWh"
        GP.SpecialMulti.Sort_Savingcost_Index = 1
        GP.SpecialMulti.Sort_Savingcost = L.Text(Me, "kkr")
        GP.SpecialMulti.Sort_Investment_Index = 1
        GP.SpecialMulti.Sort_Investment = L.Text(Me, "kkr")

        GP.SpecialMulti.Sort_Power = "kW"
        GP.SpecialMulti.Sort_Powercost = L.UText(Me, "k") & Currency

        GP.Name = L.Text(Me, "Total concept")

        GP.SetPresentEnergy(935.0, 382.5, 255.0, 0, 0)

        Dim tempi As Double = GP.Saving_Heat(0).Energy_After.Result
        Dim tempx As Double = GP.Saving_Heat(0).Energy_After_Value

        GP.SetPresentPowerCost_Aux(54)
        GP.SetPresentCost_Aux(54)
        GP.BuildingValue = 2300000

        Set_CostMeasure_No(GP, 1, L.Text(Me, "Ombyggnad av fastighetsbelysning"), "350", "15", "0", "147", "0", "0")

        Set_CostMeasure_No(GP, 2, L.Text(Me, "Värmesystemet renoveras"), "350", "15", "78", "1,80", "0", "0")
        Set_CostMeasure_No(GP, 3, L.Text(Me, "Förbättrad takisolering"), "400", "40", "82", "-1,80", "0", "0")
        Set_CostMeasure_No(GP, 4, L.Text(Me, "Ventilationsaggregat byts"), "2700", "15", "130", "64", "12", "12")
        Set_CostMeasure_No(GP, 5, L.Text(Me, "Fönsterbyten"), "1200", "40", "35", "-0,90", "0", "0")
        Set_CostMeasure_No(GP, 6, L.Text(Me, "Tilläggsisolering väggar"), "3500", "040", "36", "0", "0", "0")

        GP.Saving_Heat(1).Set_PowerValueFromText("3,23")
        GP.Saving_Heat(2).Set_PowerValueFromText("2,23")
        GP.Saving_El(2).Set_PowerValueFromText("12,23")
        GP.Saving_El(3).Set_PowerValueFromText("0,23")
        GP.Saving_El_Int(1).Set_PowerValueFromText("0,18")
        GP.Saving_El_Int(3).Set_PowerValueFromText("1,23")
        GP.Saving_Cool(2).Set_PowerValueFromText("4")
        GP.Saving_Water(2).Set_PowerValueFromText("2")

        ' Fixed values here, whereas Form1_Load keeps the kinds from before its Reset.
        GP.CoolEnabled = False
        GP.PowerEnabled = False
        GP.SplitElEnabled = True
        GP.WaterEnabled = False
        '--------

        GP.PowerPrice_System = 0
        GP.PowerPrice_Compexity = 0
        GP.PowerPrice_Heat(1) = 0.001
        GP.PowerPrice_Heat(2) = 0.001
        GP.PowerPrice_Heat(3) = 0.001
        GP.PowerPrice_Heat(4) = 0.001
        GP.PowerPrice_Heat(5) = 0.001
        GP.PowerPrice_El(1) = 0.001
        GP.PowerPrice_El(2) = 0.001
        GP.PowerPrice_El(3) = 0.001
        GP.PowerPrice_El(4) = 0.001
        GP.PowerPrice_El(5) = 0.001
        GP.PowerPrice_Cool(1) = 0.001
        GP.PowerPrice_Cool(2) = 0.001
        GP.PowerPrice_Cool(3) = 0.001
        GP.PowerPrice_Cool(4) = 0.001
        GP.PowerPrice_Cool(5) = 0.001
        GP.PowerPrice_Water(1) = 0.001
        GP.PowerPrice_Water(2) = 0.001
        GP.PowerPrice_Water(3) = 0.001
        GP.PowerPrice_Water(4) = 0.001
        GP.PowerPrice_Water(5) = 0.001

        tempi = GP.Saving_Heat(0).Energy_After.Result
        tempx = GP.Saving_Heat(0).Energy_After_Value
        '------

        GP.SetNumber(6)

        GP.Energy_As_Input = Energy_As_Input

        Me.Text = L.UText(Me, "Totaltool Version 2")

        DG_EnergySum_Lumn = New DataGridViewButtonColumn
        DG_Energy_Lumn = New DataGridViewButtonColumn

        TableDrawingStatus = True

        With DG_EnergySum_Lumn
            .HeaderText = ""
            .Text = "..."
            .UseColumnTextForButtonValue = True
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            .FlatStyle = FlatStyle.Standard
            .CellTemplate.Style.BackColor = System.Drawing.Color.Honeydew
            .DisplayIndex = 17
            .SortMode = DataGridViewColumnSortMode.NotSortable

        End With

        AdvancedModeToolStripMenuItem.Checked = P.ProgramAdvanced_Mode

        SettingLocation.X = 51
        SettingLocation.Y = 27

        Fresh_up()

        SetValueOf_EnergyAsInput(GP.Energy_As_Input)
        SetValueOf_UseAdvancedMenuForInput(P.Indata_in_menu)
        ' Tool Help Message

        TotalConceptToolStripMenuItem1.ToolTipText = L.UText(Me, "Show the typical totalconcept diagram.")
        RunningCostsToolStripMenuItem1.ToolTipText = L.UText(Me, "Show the how the annual cost will decrease by the measures.")
        EnergyConsumptionToolStripMenuItem.ToolTipText = L.UText(Me, "Show the how the annual energy use will decrease by the measures.")
        EnergyConsumptionToolStripMenuItem.ToolTipText = L.UText(Me, "Show the how the annual energy use will decrease by the measures.")
        PropertyValueToolStripMenuItem2.ToolTipText = L.UText(Me, "Show the how the property value will increase by the measures.")

    End Sub


    ''' <summary>
    ''' DrawData comes last, after the menus and form texts are updated, so the drawing reflects the
    ''' current menu state.
    ''' </summary>
    Public Sub Fresh_up()

        SetActMenu(TotalConceptToolStripMenuItem1)


        Fresh_up_PropertyValue()

        L.RenameForm(Me)


        DrawData()

    End Sub

    ''' <summary>
    ''' The four method items are shown only in advanced mode, and the one whose index equals
    ''' GP.Finance.Method (0 to 3) is bold. For example, Method = 2 makes NetCapitalizationMethod
    ''' bold and the other three regular; a value outside 0 to 3 leaves all of them regular. Outside
    ''' advanced mode the fonts are left unchanged.
    ''' </summary>
    Public Sub Fresh_up_PropertyValue()

        Dim FontBold As New Font(ScalesToolStripMenuItem.Font, FontStyle.Bold)
        Dim FontNormal As New Font(ScalesToolStripMenuItem.Font, FontStyle.Regular)

        AllThreeToolStripMenuItem.Visible = P.ProgramAdvanced_Mode
        AToolStripMenuItem.Visible = P.ProgramAdvanced_Mode
        NetCapitalizationMethodToolStripMenuItem.Visible = P.ProgramAdvanced_Mode
        CashFlowMethodToolStripMenuItem.Visible = P.ProgramAdvanced_Mode

        If P.ProgramAdvanced_Mode Then
            If GP.Finance.Method = 0 Then AllThreeToolStripMenuItem.Font = FontBold Else AllThreeToolStripMenuItem.Font = FontNormal
            If GP.Finance.Method = 1 Then AToolStripMenuItem.Font = FontBold Else AToolStripMenuItem.Font = FontNormal
            If GP.Finance.Method = 2 Then NetCapitalizationMethodToolStripMenuItem.Font = FontBold Else NetCapitalizationMethodToolStripMenuItem.Font = FontNormal
            If GP.Finance.Method = 3 Then CashFlowMethodToolStripMenuItem.Font = FontBold Else CashFlowMethodToolStripMenuItem.Font = FontNormal
        End If

    End Sub


    Private Sub FileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileToolStripMenuItem.Click
    End Sub

    Private Sub STform_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        STform_Resize_Do()
    End Sub

    Public Sub STform_Resize_Do()
        Dim Factor As New SizeF, Location As New System.Drawing.Point

        ' Style 0 shows only PB for the graph, and Style 1 shows the grids and button panels. Any
        ' other value leaves visibility and layout as they were.
        Select Case Style
            Case 0
                Data_Grid.Visible = False
                Data_Grid_Break.Visible = False
                Data_Grid_Summa.Visible = False
                QButton_Panel.Visible = False
                FirstPanel.Visible = False
                PB.Visible = True

                Location.X = 5
                Location.Y = 25
                PB.Location = Location

                ' PB fills the client area less a 5-pixel side margin and a 25-pixel top offset.
                ' For example, a client area of 800×600 gives 790×570. The second argument is
                ' VariantType.Empty, whose value is 0.
                PB.Height = MaxOf(Me.ClientRectangle.Height - 30, VariantType.Empty)
                PB.Width = MaxOf(Me.ClientRectangle.Width - 10, VariantType.Empty)


                ' Resizes during Form1_Load do not start the timer, because UpAndRunning is only
                ' set once loading ends.
                If UpAndRunning = True Then DiagramTimer.Enabled = True

            Case 1
                Data_Grid.Visible = True
                Data_Grid_Break.Visible = True
                Data_Grid_Summa.Visible = True
                QButton_Panel.Visible = True
                FirstPanel.Visible = True
                PB.Visible = False

                ' Read-only columns are set before TabellWidth computes the widths.
                SetReadOnlyColumns()
                TabellWidth()
        End Select


    End Sub


End Class
