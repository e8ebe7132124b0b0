' Edits the report data held in GP.report, and loads, saves and prints it. On the way into the
' boxes each field passes through Condinatio, and fields that fill several boxes are first cut
' apart by Splitting. On the way back, UnCondinatio turns line breaks, tabs and the program
' directory into markers, and SetData joins multi-box fields with "$PB$". The load buttons call
' GP.ReadReportData and then GetData, and every write calls SetData before GP.SaveReportData, so
' the boxes and GP.report match the file. CreateText and its helpers build bold-label rows
' directly in beskrivning1.
Imports System.Windows.Forms
Imports VALVIREX.General
Imports System.IO

''' <summary>
''' Edits the report texts and key figures held in GP.report. GetData fills the boxes from it, and
''' SetData writes them back. Ok (Button5), Save and Save As call SetData; Cancel closes without it.
''' </summary>
Public Class RapportDataForm
    Private Sub Project_Name_TextChanged(sender As Object, e As EventArgs) Handles byggår.TextChanged

    End Sub

    ''' <summary>
    ''' Path that the Show PDF button hands to Process.Start, which opens it with the program the
    ''' shell associates with its file type.
    ''' </summary>
    Dim DocSaveFile As String
    Private Const EM_SETTABSTOPS As Integer = &HCB
    Private ActFocus As String = "unset"
    Public FormLanguage As String = ""

    ''' <summary>
    ''' Rebuilds beskrivning1 from scratch. Clear empties it, so the start offsets that addrow_x1
    ''' takes from the text length count from zero. Each row is label, colon, tab, value, so the tab
    ''' stops set here line the values up in a column.
    ''' </summary>
    Public Sub CreateText()
        beskrivning1.BackColor = ColorTranslator.FromOle(RGB(166, 166, 166))
        beskrivning1.ForeColor = Color.Black
        beskrivning1.BorderStyle = BorderStyle.FixedSingle

        beskrivning1.AcceptsTab = True
        beskrivning1.Clear()
        Dim Tabs(2) As Integer

        ' tab table setting
        Tabs(0) = 120
        Tabs(1) = 240
        ' SelectionTabs takes pixel positions, so the values start 120 pixels from the left edge.
        beskrivning1.SelectionTabs = Tabs

        ' Rows appear in call order, and each label is looked up through L.UText for the form's
        ' language.
        addrow_x1(L.UText(Me, "Property"), Fastighet.Text)
        addrow_x1(L.UText(Me, "Property owner"), Fastighetsägare.Text)
        addrow_x1(L.UText(Me, "Konsultant"), Konsulter.Text)

        Tabs(0) = 120
        Tabs(1) = 240
        addrow_x0(L.UText(Me, "Totalconcept stage 1"), L.UText(Me, "Selection of energy-saving measures"))

        Dim tableHead As DataTable

        tableHead = New DataTable
        tableHead.Columns.Add("Year", GetType(String))
        tableHead.Columns.Add("Film", GetType(String))
        tableHead.Columns.Add("Actor", GetType(String))

        tableHead.Rows.Add(New Object() {"2001", "Film one", "Zac Black"})
        tableHead.Rows.Add(New Object() {"2002", "Film two", "Young Green"})
        tableHead.Rows.Add(New Object() {"2003", "Film three", "Xerxes Snifflehauser"})


    End Sub

    ''' <summary>
    ''' Loads the grey bitmap from the program directory and places it on the system clipboard,
    ''' replacing whatever the clipboard held; no text is appended to beskrivning1. Image.FromFile
    ''' throws if the file is missing.
    ''' </summary>
    Public Sub addrow_x0(Text1 As String, Text2 As String)
        Dim rTxtBd As New RichTextBox
        Dim curTP As New TabPage
        Dim Length As Integer
        Dim bmpImage As Image
        Dim StringFontStyle As Font
        Dim ImageFontStyle As Font


        bmpImage = Image.FromFile(program_directory + "\NORVEVIO_27_GREY.bmp")

        Clipboard.SetImage(bmpImage)

        StringFontStyle = New Font("Times New Roman", 10, FontStyle.Regular, GraphicsUnit.Point)
        Length = Len(Text1 + vbCrLf)
        ImageFontStyle = New Font("Times New Roman", 10, FontStyle.Regular, GraphicsUnit.Point)

        Length = Len(Text2 + vbCrLf)

    End Sub

    ''' <summary>
    ''' Appends one row to beskrivning1 and formats it by selecting each appended span. For example,
    ''' with 10 characters already present and Text1 "Property", the label span starts at 10 and is
    ''' Len("Property:" + tab) = 10 long, so it is made bold.
    ''' </summary>
    Public Sub addrow_x1(Text1 As String, Text2 As String)
        Dim rTxtBd As New RichTextBox
        Dim curTP As New TabPage
        Dim Start As Integer
        Dim Length As Integer
        Dim StringFontStyle As Font
        Dim ImageFontStyle As Font


        StringFontStyle = New Font("Times New Roman", 10, FontStyle.Bold, GraphicsUnit.Point)

        ' Read before appending, so Start is the offset of the first new character.
        Start = Len(beskrivning1.Text)
        Length = Len(Text1 + ":" + vbTab)

        beskrivning1.AppendText(Text1 + ":" + vbTab)

        beskrivning1.Select(Start, Length)
        beskrivning1.SelectionFont = StringFontStyle

        ImageFontStyle = New Font("Times New Roman", 10, FontStyle.Regular, GraphicsUnit.Point)

        ' Taken again after the label was appended, so the value span begins just after the tab.
        Start = Len(beskrivning1.Text)
        Length = Len(Text2 + vbCrLf)

        beskrivning1.AppendText(Text2 + vbCrLf)

        beskrivning1.Select(Start, Length)
        beskrivning1.SelectionFont = ImageFontStyle

    End Sub
    Private Sub RapportDataForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        L.RenameForm(Me)
        GetData()


    End Sub
    ''' <summary>
    ''' Each box passes through UnCondinatio before being stored. For example, two lines "a" and "b"
    ''' are stored as "a$LB$b", and a path under program_directory is stored with "$PGR$" in place
    ''' of that folder.
    ''' </summary>
    Public Sub SetData()
        GP.report.property = UnCondinatio(Fastighet.Text)
        GP.report.propertyowner = UnCondinatio(Fastighetsägare.Text)
        GP.report.konsults = UnCondinatio(Konsulter.Text)
        GP.report.buildyear = UnCondinatio(byggår.Text)
        GP.report.typical_using = UnCondinatio(verksamhet.Text)
        ' Boxes that share one field are joined with "$PB$", which Splitting in GetData cuts apart
        ' again, so text written here always splits back into its boxes.
        GP.report.description = UnCondinatio(beskrivning1.Text + "$PB$" + beskrivning2.Text)
        GP.report.indoorclimate = UnCondinatio(Termiskt_inneklimat.Text)
        GP.report.airquality = UnCondinatio(luftkvalitet.Text)
        GP.report.sound_light = UnCondinatio(ljud_ljus_och_belysning.Text)
        GP.report.districtheat = UnCondinatio(fjärrvärme_1.Text)
        GP.report.ventilation = UnCondinatio(ventilation_1.Text + "$PB$" + ventilation_2.Text)
        GP.report.cooling = UnCondinatio(kyla_1.Text)
        GP.report.groundheat = UnCondinatio(markvärme_1.Text)
        GP.report.controlling = UnCondinatio(Styr_övervakning_1.Text + "$PB$" + Styr_övervakning_2.Text + "$PB$" + Styr_övervakning_3.Text)

        GP.report.specenergy_All = UnCondinatio(BBR_ALL.Text)
        GP.report.specenergy_FE = UnCondinatio(BBR_FE.Text)
        GP.report.specenergy_HE = UnCondinatio(BBR_HE.Text)
        GP.report.specenergy_HEL = UnCondinatio(BBR_HEL.Text)
        GP.report.specenergy_VE = UnCondinatio(BBR_VE.Text)
        GP.report.specenergy_CO = UnCondinatio(BBR_CO.Text)

        GP.report.description_spec = UnCondinatio(descript.Text)
        GP.report.description_end = UnCondinatio(beskrivning3.Text)

        GP.report.picture_1 = UnCondinatio(FileName_1_TextBox.Text)
        GP.report.picture_2 = UnCondinatio(FileName_2_TextBox.Text)

        ' Output-format choices are stored in P, not in GP.report.
        P.Word2007 = WORD2007_Enabled.Checked
        P.PDF = PDF_Enabled.Checked

    End Sub

    ''' <summary>
    ''' Returns an 11-slot array in which slots 0 to 2 hold up to three parts and the other slots
    ''' stay Nothing. For example, "A$PB$B$PB$C" gives "A", "B", "C", and anything after a third
    ''' marker stays in slot 2. Text with no marker, or empty text, leaves all three parts empty.
    ''' </summary>
    Public Function Splitting(InText As String, SplitString As String) As String()
        Dim Value(10) As String
        Value(0) = ""
        Value(1) = ""
        Value(2) = ""

        If InText <> "" Then
            If InStr(InText, SplitString) > 0 Then
                Value(0) = Microsoft.VisualBasic.Left(InText, InStr(InText, SplitString) - 1)
                ' Skips four characters past each match, so the parts come out right when
                ' SplitString is four characters long, as "$PB$" is.
                Value(1) = Mid(InText, InStr(InText, SplitString) + 4)
                If Value(1) <> "" Then
                    If InStr(Value(1), SplitString) > 0 Then
                        Value(2) = Mid(Value(1), InStr(Value(1), SplitString) + 4)
                        Value(1) = Microsoft.VisualBasic.Left(Value(1), InStr(Value(1), SplitString) - 1)

                    End If
                End If
            End If
        End If

        Return Value

    End Function

    ''' <summary>
    ''' Decodes stored text for display and returns "" for empty input. For example, "a$LB$b$T$c"
    ''' becomes a, line break, b, tab, c.
    ''' </summary>
    Public Function Condinatio(Intext As String) As String
        Dim Value As String
        Value = ""

        If Intext <> "" Then
            ' Raw CR and LF are dropped first, so only "$LB$" markers produce line breaks in the
            ' box.
            Value = Intext.Replace(vbCr, "")
            Value = Value.Replace(vbLf, "")
            Value = Value.Replace("$LB$", vbCrLf)
            Value = Value.Replace("$T$", vbTab)
            Value = Value.Replace("$PGR$", program_directory + "\")
        End If

        Return Value

    End Function

    ''' <summary>
    ''' Encodes box text for storage and is the reverse of Condinatio.
    ''' </summary>
    Public Function UnCondinatio(Intext As String) As String
        Dim Value As String
        Value = ""

        If Intext <> "" Then
            ' CRLF is replaced before lone CR and LF, so a Windows line break becomes one "$LB$"
            ' and not two.
            Value = Intext.Replace(vbCrLf, "$LB$")
            Value = Value.Replace(vbCr, "$LB$")
            Value = Value.Replace(vbLf, "$LB$")
            Value = Value.Replace(vbTab, "$T$")
            ' The program directory becomes "$PGR$", so a picture path inside it is stored without
            ' the install folder and is rebuilt by Condinatio on load.
            Value = Value.Replace(program_directory + "\", "$PGR$")
        End If

        Return Value

    End Function

    ''' <summary>
    ''' Fills every box from GP.report and the two checkboxes from P, and is called again after each
    ''' successful read so the form shows the loaded data.
    ''' </summary>
    Public Sub GetData()
        Dim Value(10) As String

        WORD2007_Enabled.Checked = P.Word2007
        PDF_Enabled.Checked = P.PDF

        Fastighet.Text = Condinatio(GP.report.property)
        Fastighetsägare.Text = Condinatio(GP.report.propertyowner)
        Konsulter.Text = Condinatio(GP.report.konsults)
        byggår.Text = Condinatio(GP.report.buildyear)
        verksamhet.Text = Condinatio(GP.report.typical_using)

        ' Value(1) of a two-part field and any further slots are ignored here.
        Value = Splitting(GP.report.description, "$PB$")
        beskrivning1.Text = Condinatio(Value(0))
        beskrivning2.Text = Condinatio(Value(1))

        Termiskt_inneklimat.Text = Condinatio(GP.report.indoorclimate)
        luftkvalitet.Text = Condinatio(GP.report.airquality)
        ljud_ljus_och_belysning.Text = Condinatio(GP.report.sound_light)
        fjärrvärme_1.Text = Condinatio(GP.report.districtheat)

        Value = Splitting(GP.report.ventilation, "$PB$")
        ventilation_1.Text = Condinatio(Value(0))
        ventilation_2.Text = Condinatio(Value(1))

        kyla_1.Text = Condinatio(GP.report.cooling)
        markvärme_1.Text = Condinatio(GP.report.groundheat)

        Value = Splitting(GP.report.controlling, "$PB$")
        Styr_övervakning_1.Text = Condinatio(Value(0))
        Styr_övervakning_2.Text = Condinatio(Value(1))
        Styr_övervakning_3.Text = Condinatio(Value(2))

        BBR_ALL.Text = Condinatio(GP.report.specenergy_All)
        BBR_FE.Text = Condinatio(GP.report.specenergy_FE)
        BBR_HE.Text = Condinatio(GP.report.specenergy_HE)
        BBR_HEL.Text = Condinatio(GP.report.specenergy_HEL)
        BBR_VE.Text = Condinatio(GP.report.specenergy_VE)
        BBR_CO.Text = Condinatio(GP.report.specenergy_CO)

        descript.Text = Condinatio(GP.report.description_spec)
        beskrivning3.Text = Condinatio(GP.report.description_end)

        FileName_1_TextBox.Text = Condinatio(GP.report.picture_1)

        ' A picture is shown only when its decoded path exists, so a stale path leaves the picture
        ' box unchanged but keeps the text.
        If System.IO.File.Exists(FileName_1_TextBox.Text) Then
            ReplaceImage(PictureBox1, New Bitmap(FileName_1_TextBox.Text))
        End If

        FileName_2_TextBox.Text = Condinatio(GP.report.picture_2)

        If System.IO.File.Exists(FileName_2_TextBox.Text) Then
            ReplaceImage(PictureBox2, New Bitmap(FileName_2_TextBox.Text))
        End If
    End Sub

    Public Sub GetData_Exempel()

    End Sub

    Private Sub Active_Panel_Close_button_Click(sender As Object, e As EventArgs) Handles Active_Panel_Close_button.Click
        Active_Panel.Visible = False
    End Sub

    Private Sub Active_Panel_Show_PDF_button_Click(sender As Object, e As EventArgs) Handles Active_Panel_Show_PDF_button.Click
        Process.Start(DocSaveFile)
    End Sub

    Private Sub Print_Click(sender As Object, e As EventArgs) Handles Print.Click
        ToWord()
    End Sub

    Private Sub beskrivning1_L_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub TabPage1_Click(sender As Object, e As EventArgs) Handles TabPage1.Click

    End Sub

    ''' <summary>
    ''' The chosen full path goes into the box, and SetData later swaps in "$PGR$" if it lies under
    ''' the program directory.
    ''' </summary>
    Private Sub Load_1_Click(sender As Object, e As EventArgs) Handles Load_1.Click
        Dim iResult As Integer

        iResult = OpenFileDialog.ShowDialog()
        If iResult = DialogResult.OK Then
            FileName_1_TextBox.Text = OpenFileDialog.FileName

            ReplaceImage(PictureBox1, New Bitmap(FileName_1_TextBox.Text))
        End If
    End Sub

    Private Sub Load_2_Click(sender As Object, e As EventArgs) Handles Load_2.Click
        Dim iResult As Integer

        iResult = OpenFileDialog.ShowDialog()
        If iResult = DialogResult.OK Then
            FileName_2_TextBox.Text = OpenFileDialog.FileName

            ReplaceImage(PictureBox2, New Bitmap(FileName_2_TextBox.Text))
        End If
    End Sub

    ''' <summary>
    ''' The example file name is localized through L.Text, so each language can point at its own
    ''' example report.
    ''' </summary>
    Private Sub Example_Click(sender As Object, e As EventArgs) Handles Example.Click
        Dim path As String
        path = program_directory + "\" + L.Text(Me, "ExampleReport.xml")

        If System.IO.File.Exists(path) Then
            ' GP.ReadReportData reports success as a Boolean, and GetData runs only on success, so
            ' a failed read leaves the boxes as they were.
            If GP.ReadReportData(path) Then
                GetData()
                FileName.Text = path
                Beep()
            Else

                MsgBox(L.UText(Me, "falied to read report text file:") + path)
            End If
        Else
            MsgBox(L.UText(Me, "can't find report text file:") + path)
        End If
    End Sub

    Private Sub Label14_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Close()
    End Sub

    ''' <summary>
    ''' SetData must run before Close so the edits reach GP.report.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        SetData()
        Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim path As String
        Dim iResult As Integer

        iResult = OpenFileDialog.ShowDialog()
        If iResult = DialogResult.OK Then
            path = OpenFileDialog.FileName

            If System.IO.File.Exists(path) Then
                ' Same read sequence as Example_Click, but with a path chosen by the user.
                If GP.ReadReportData(path) Then
                    GetData()
                    FileName.Text = path
                    Beep()
                Else

                    MsgBox(L.UText(Me, "falied to read report text file:") + path)
                End If
            Else
                MsgBox(L.UText(Me, "can't find report text file:") + path)
            End If
        End If

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim path As String

        Dim iResult As Integer

        ' Runs before the dialog, so GP.report takes the edits even if the user then cancels the
        ' save.
        SetData()
        iResult = SaveFileDialog.ShowDialog()
        If iResult = DialogResult.OK Then

            path = SaveFileDialog.FileName
            If System.IO.File.Exists(path) Then
                Dim aResult As Integer
                ' The MsgBox result is compared as an integer against DialogResult.Yes, and only
                ' Yes leads to a write; No leaves the file untouched.
                aResult = MsgBox(L.UText(Me, "The file exist! Do you whant to overwrite it?"), MsgBoxStyle.YesNo, L.UText(Me, "Overwrite?"))
                If aResult = DialogResult.Yes Then
                    If GP.SaveReportData(path) Then
                        FileName.Text = path
                        Beep()
                    Else
                        MsgBox(L.UText(Me, "falied to write report text file:") + path)
                    End If
                End If
            Else
                If GP.SaveReportData(path) Then
                    FileName.Text = path
                    Beep()
                Else
                    MsgBox(L.UText(Me, "falied to write report text file:") + path)
                End If
            End If
        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim path As String
        Dim path_root As String

        ' Built the same way as in Example_Click, so the loaded example can be recognised by its
        ' path.
        path_root = program_directory + "\" + L.Text(Me, "ExampleReport.xml")

        path = FileName.Text

        ' Save writes straight to FileName.Text only when that file exists and is not the example
        ' report. Otherwise it falls back to the Save As flow, so the example is never overwritten
        ' through this button.
        If System.IO.File.Exists(path) And path_root <> path Then
            SetData()
            If GP.SaveReportData(path) Then
                Beep()
            Else
                MsgBox(L.UText(Me, "falied to write report text file:") + path)
            End If
        Else
            ' Button3_Click calls SetData itself, so this branch needs no call of its own.
            Button3_Click(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Rapport_2_DataForm writes the document, from GP.report as this form leaves it.
    ''' </summary>
    Public Sub ToWord()
        ' Print reaches ToWord through Print_Click.
        SetData()
        ' Rapport_2_DataForm must read GP.report with its GetData before its ToWord runs, which is
        ' why these calls come in this order after SetData.
        Rapport_2_DataForm.Show()
        Rapport_2_DataForm.GetData()
        Rapport_2_DataForm.ToWord()
    End Sub
End Class
