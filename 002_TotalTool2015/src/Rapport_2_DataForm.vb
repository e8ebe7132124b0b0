' A form edits the texts of a building energy report kept in GP.report, reads and saves report
' files, and builds a Word or PDF document from them. On load, a copy of GP.report is kept in
' GP.report_memory and GetData fills the controls. Before a save, a print or OK, SetData writes
' them back, and Button4 restores the copy instead. Line breaks, tabs and the program folder are
' stored as text markers, which UnCondinatio writes and Condinatio reads back. ToWord chains
' Head1, Head2, WriteAll, WriteBlock and WritePicture: each returns the paragraph it added, and
' that paragraph becomes the anchor for the next call.
Imports Word = Microsoft.Office.Interop.Word

Public Class Rapport_2_DataForm

    ''' <summary>
    ''' Bar identifiers for the Win32 scroll-bar functions declared below; MyRichTextBox passes
    ''' SB_HORZ and SB_VERT.
    ''' </summary>
    Private Const SB_HORZ = 0
    Private Const SB_VERT = 1
    Private Const SB_CTL = 2
    Private Const SB_BOTH = 3

    Public Test As Boolean
    Private Const EM_GETLINECOUNT As Integer = &HBA
    Dim MAX_LINES() As Integer = New Integer() {20, 20, 20, 20, 20, 20, 20, 20, 20, 20, 20, 20, 20, 20, 20, 20, 20, 20, 20}
    ''' <summary>
    ''' Full path of the last document ToWord saved; the Show PDF button opens it.
    ''' </summary>
    Dim DocSaveFile As String

    Private Const EM_SETTABSTOPS = &HCB

    Dim ActFocus As String = "unset"
    Public FormLanguage As String = ""

    ''' <summary>
    ''' Declare statements are implicitly Shared, so the nested MyRichTextBox class can call these
    ''' on its own window handle.
    ''' </summary>
    Private Declare Function GetScrollRange Lib "user32" (ByVal hWnd As IntPtr, ByVal nBar As Integer, ByRef lpMinPos As Integer, ByRef lpMaxPos As Integer) As Boolean
    Private Declare Function GetScrollInfo Lib "user32" (ByVal hWnd As IntPtr, ByVal nBar As Integer, ByRef nInout As SCROLLINFO) As Boolean
    Private Declare Function GetScrollPos Lib "user32" (ByVal hWnd As IntPtr, ByVal nBar As Integer) As Integer
    Private Declare Function SetScrollPos Lib "user32" (ByVal hWnd As IntPtr, ByVal nBar As Integer, ByVal nPos As Integer, ByVal bRedraw As Boolean) As Integer
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Long, ByVal wMsg As Long, ByVal wParam As Long, ByVal lParam As Long) As Long


    Private Sub Project_Name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles byggår.TextChanged
    End Sub

    Public Sub CreateText()
        Dim col(2) As Integer
        col(0) = 120
        col(1) = 240

        addrow_x1(L.UText(Me, "Property"), Fastighet.Text)
        addrow_x1(L.UText(Me, "Property owner"), Fastighetsägare.Text)
        addrow_x1(L.UText(Me, "Konsultant"), Konsulter.Text)

        col(0) = 120
        col(1) = 240

        addrow_x0(L.UText(Me, "Totalconcept stage 1"), L.UText(Me, "Selection of energy-saving measures"))

        ' Create a DataTable with Year, Film, Actor columns.
        Dim table As DataTable = New DataTable()
        table.Columns.Add("Year", GetType(String))
        table.Columns.Add("Film", GetType(String))
        table.Columns.Add("Actor", GetType(String))

        ' Add 3 rows of data.
        table.Rows.Add("2001", "Film one", "Zac Black")
        table.Rows.Add("2002", "Film two", "Young Green")
        table.Rows.Add("2003", "Film three", "Xerxes Snifflehauser")

    End Sub
    Public Sub addrow_x0(ByVal Text1 As String, ByVal Text2 As String)
        Dim TestStr As New RichTextBox
        Dim tbl As New TabPage
        Dim OsIndex As Integer

        ' Image.FromFile throws if this bitmap is missing from program_directory, and that stops
        ' the whole report run that called CreateText.
        Dim myImage = Image.FromFile(System.IO.Path.Combine(program_directory, "NORVEVIO_27_GREY.bmp"))
        Clipboard.SetImage(myImage)

        Dim font_1 As Font
        font_1 = New Font("Times New Roman", 10, FontStyle.Regular, GraphicsUnit.Point)

        OsIndex = Len(Text1 & vbNewLine)

        Dim font_2 As Font
        font_2 = New Font("Times New Roman", 10, FontStyle.Regular, GraphicsUnit.Point)

        OsIndex = Len(Text2 & vbNewLine)


    End Sub

    Public Sub addrow_x1(ByVal Text1 As String, ByVal Text2 As String)
        Dim TestStr As New RichTextBox
        Dim tbl As New TabPage
        Dim OsIndex As Integer

        Dim font_b As Font
        font_b = New Font("Times New Roman", 10, FontStyle.Bold, GraphicsUnit.Point)

        OsIndex = Len(Text1 & ":" & vbTab)

        Dim font_r As Font
        font_r = New Font("Times New Roman", 10, FontStyle.Regular, GraphicsUnit.Point)

        OsIndex = Len(Text2 & vbNewLine)


    End Sub

    Private Sub RapportDataForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The panel is sized to the whole client area so that, when ToWord makes it visible, it
        ' covers the form.
        Active_Panel.Top = 0
        Active_Panel.Left = 0
        Active_Panel.Width = ClientSize.Width
        Active_Panel.Height = ClientSize.Height

        'Ta en kopia av indata
        GP.report_memory.CopyOf(GP.report)

        'Formatering av labels
        L.RenameForm(Me)
        ' The building area comes from GP rather than from the report, and GetData then fills
        ' every other control from GP.report; the copy taken above is what Button4 puts back on
        ' cancel.
        AreaOfBuilding.Text = GP.AreaOfBuilding_Get()
        GetData()
    End Sub

    ''' <summary>
    ''' Stores every control into GP.report in marker form, so the texts survive the report file
    ''' format; Button3, Button2, Button5 and ToWord all call it first.
    ''' </summary>
    Public Sub SetData()
        ' Stamping version "2" makes a later GetData take the direct field mapping instead of the
        ' old split layout.
        GP.report.version = "2"
        GP.report.property = UnCondinatio(Fastighet.Text)
        GP.report.propertyowner = UnCondinatio(Fastighetsägare.Text)
        GP.report.konsults = UnCondinatio(Konsulter.Text)
        GP.report.buildyear = UnCondinatio(byggår.Text)
        GP.report.typical_using = UnCondinatio(verksamhet.Text)
        GP.report.Building_construction_1 = UnCondinatio(Building_1.Text)
        GP.report.Building_construction_2 = UnCondinatio(Building_2.Text)
        GP.report.indoorclimate = UnCondinatio(Indoor_Climat_1.Text)
        GP.report.airquality = UnCondinatio(Indoor_Climat_2.Text)
        ' Field names and control names do not line up here (Indoor_Climat_2 into airquality,
        ' Building_construction_1 into groundheat); GetData's version-2 branch reads them back
        ' with the same pairing, so a round trip keeps each text in its box.
        GP.report.groundheat = UnCondinatio(Building_construction_1.Text)
        GP.report.Heating_system = UnCondinatio(Heating_system_1.Text)
        GP.report.ventilation = UnCondinatio(Ventilation_system_1.Text)
        GP.report.HVAC_system = UnCondinatio(HVAC_system_1.Text)
        GP.report.sound_light = UnCondinatio(Lighting_1.Text)
        GP.report.Equipment = UnCondinatio(Equipment_1.Text)
        GP.report.controlling = UnCondinatio(Control_system_1.Text)
        GP.report.Other_system = UnCondinatio(Other_system_1.Text)
        GP.report.Energy_use = UnCondinatio(Energy_use_1.Text)
        GP.report.description = UnCondinatio(Measures_1.Text)
        GP.report.specenergy_All = UnCondinatio(BBR_ALL.Text)
        GP.report.specenergy_FE = UnCondinatio(BBR_FE.Text)
        GP.report.specenergy_HE = UnCondinatio(BBR_HE.Text)
        GP.report.specenergy_HEL = UnCondinatio(BBR_HEL.Text)
        GP.report.specenergy_VE = UnCondinatio(BBR_VE.Text)
        GP.report.specenergy_CO = UnCondinatio(BBR_CO.Text)
        GP.report.description_spec = UnCondinatio(Results_Diagram_1.Text)
        GP.report.description_end = UnCondinatio(Lighting_1.Text)
        GP.report.picture_1 = UnCondinatio(FileName_1_TextBox.Text)
        GP.report.picture_2 = UnCondinatio(FileName_2_TextBox.Text)
        ' The output format choices go into P, not into the report, so they are not part of a
        ' saved report file.
        P.Word2007 = WORD2007_Enabled.Checked
        P.PDF = PDF_Enabled.Checked
    End Sub

    ''' <summary>
    ''' Cuts InText at up to two occurrences of SplitString into parts 0 to 2 of an eleven-slot
    ''' array; the slots after 2 are left Nothing. When the separator is absent, all three parts
    ''' stay empty.
    ''' </summary>
    Public Function Splitting(ByVal InText As String, ByVal SplitString As String) As String()

        Dim OutText(10) As String
        OutText(0) = ""
        OutText(1) = ""
        OutText(2) = ""

        If InText <> "" AndAlso InStr(InText, SplitString) > 0 Then
            OutText(0) = Microsoft.VisualBasic.Left(InText, InStr(InText, SplitString) - 1)
            ' The +4 skips the separator on the assumption that it is four characters long, as
            ' "$PB$" is for every caller here. Example: "abc$PB$def$PB$ghi" gives "abc", "def" and
            ' "ghi".
            OutText(1) = Mid(InText, InStr(InText, SplitString) + 4)
            If OutText(1) <> "" Then
                If InStr(OutText(1), SplitString) > 0 Then
                    OutText(2) = Microsoft.VisualBasic.Mid(OutText(1), InStr(OutText(1), SplitString) + 4)
                    OutText(1) = Microsoft.VisualBasic.Left(OutText(1), InStr(OutText(1), SplitString) - 1)
                End If
            End If
        End If

        Return OutText
    End Function

    ''' <summary>
    ''' Turns stored marker text back into display text: raw CR and LF are dropped first, so only
    ''' $LB$ markers become line breaks. For example, "a$LB$b$T$c" becomes "a", a newline, then "b",
    ''' a tab and "c".
    ''' </summary>
    Public Function Condinatio(ByVal Intext As String) As String
        Dim Outtext As String = ""
        If Intext <> "" Then
            Outtext = Intext.Replace(vbCr, "")
            Outtext = Outtext.Replace(vbLf, "")
            Outtext = Outtext.Replace("$LB$", vbNewLine)
            Outtext = Outtext.Replace("$T$", vbTab)
            ' $PGR$ is replaced by the program directory plus a backslash, which turns relative
            ' picture paths back into full paths.
            Outtext = Outtext.Replace("$PGR$", program_directory & "\")
        End If
        Return Outtext
    End Function

    ''' <summary>
    ''' The reverse of Condinatio; empty input returns an empty string without any replacing.
    ''' </summary>
    Public Function UnCondinatio(ByVal Intext As String) As String
        Dim Outtext As String = ""
        If Intext <> "" Then
            ' vbNewLine (CR+LF) is replaced before lone CR and LF, so a Windows line break becomes
            ' one $LB$ and not two.
            Outtext = Intext.Replace(vbNewLine, "$LB$")
            Outtext = Outtext.Replace(vbCr, "$LB$")
            Outtext = Outtext.Replace(vbLf, "$LB$")
            Outtext = Outtext.Replace(vbTab, "$T$")
            ' Paths under the program directory are stored relative to it, so a report file still
            ' finds its pictures when the program is installed in another folder.
            Outtext = Outtext.Replace(program_directory & "\", "$PGR$")
        End If
        Return Outtext
    End Function

    ''' <summary>
    ''' Fills the controls from GP.report, decoding each field with Condinatio; it runs on load and
    ''' after a report file is read.
    ''' </summary>
    Public Sub GetData()
        'Sätta ihop från ny- och gammal version
        Dim SplitArr(10) As String
        ' The output format check boxes reflect P, not the report.
        WORD2007_Enabled.Checked = P.Word2007
        PDF_Enabled.Checked = P.PDF

        Fastighet.Text = Condinatio(GP.report.property)
        Fastighetsägare.Text = Condinatio(GP.report.propertyowner)
        Konsulter.Text = Condinatio(GP.report.konsults)
        byggår.Text = Condinatio(GP.report.buildyear)
        verksamhet.Text = Condinatio(GP.report.typical_using)

        ' Reports without version "2" use an older layout, in which several texts shared one field
        ' separated by $PB$.
        If GP.report.version = "2" Then
            Building_1.Text = Condinatio(GP.report.Building_construction_1)
            Building_2.Text = Condinatio(GP.report.Building_construction_2)
            Indoor_Climat_1.Text = Condinatio(GP.report.indoorclimate)
            Indoor_Climat_2.Text = Condinatio(GP.report.airquality)
            Building_construction_1.Text = Condinatio(GP.report.groundheat)
            Heating_system_1.Text = Condinatio(GP.report.Heating_system)
            Ventilation_system_1.Text = Condinatio(GP.report.ventilation)
            HVAC_system_1.Text = Condinatio(GP.report.HVAC_system)
            Lighting_1.Text = Condinatio(GP.report.sound_light)
            Equipment_1.Text = Condinatio(GP.report.Equipment)
            Control_system_1.Text = Condinatio(GP.report.controlling)
            Other_system_1.Text = Condinatio(GP.report.Other_system)
            Energy_use_1.Text = Condinatio(GP.report.Energy_use)
            Measures_1.Text = Condinatio(GP.report.description)
        Else
            ' In the old layout the description held both building texts, with the first two parts
            ' going to Building_1 and Building_2.
            SplitArr = Splitting(GP.report.description, "$PB$")
            Building_1.Text = Condinatio(SplitArr(0))
            Building_2.Text = Condinatio(SplitArr(1))
            Indoor_Climat_1.Text = Condinatio(GP.report.indoorclimate)
            Indoor_Climat_2.Text = ""
            Building_construction_1.Text = ""
            Heating_system_1.Text = Condinatio(GP.report.districtheat)
            SplitArr = Splitting(GP.report.ventilation, "$PB$")
            ' The two old ventilation parts are joined directly, with nothing between them.
            Ventilation_system_1.Text = Condinatio(SplitArr(0)) & Condinatio(SplitArr(1))
            HVAC_system_1.Text = Condinatio(GP.report.cooling)
            Lighting_1.Text = Condinatio(GP.report.sound_light)
            Equipment_1.Text = Condinatio(GP.report.airquality)
            Other_system_1.Text = Condinatio(GP.report.groundheat)
            ' The old controlling field held three parts: the control text, the measures, and a
            ' further control text that is appended after the first.
            SplitArr = Splitting(GP.report.controlling, "$PB$")
            Control_system_1.Text = Condinatio(SplitArr(0))
            Measures_1.Text = Condinatio(SplitArr(1))
            Control_system_1.Text &= Condinatio(SplitArr(2))
            Energy_use_1.Text = ""
        End If

        BBR_ALL.Text = Condinatio(GP.report.specenergy_All)
        BBR_FE.Text = Condinatio(GP.report.specenergy_FE)
        BBR_HE.Text = Condinatio(GP.report.specenergy_HE)
        BBR_HEL.Text = Condinatio(GP.report.specenergy_HEL)
        BBR_VE.Text = Condinatio(GP.report.specenergy_VE)
        BBR_CO.Text = Condinatio(GP.report.specenergy_CO)
        Results_Diagram_1.Text = Condinatio(GP.report.description_spec)
        FileName_1_TextBox.Text = Condinatio(GP.report.picture_1)
        ' Pictures are loaded only when the stored path exists, so a moved file leaves the text
        ' box filled and the picture box as it was.
        If System.IO.File.Exists(FileName_1_TextBox.Text) Then
            PictureBox1.Image = New Bitmap(FileName_1_TextBox.Text)
        End If
        FileName_2_TextBox.Text = Condinatio(GP.report.picture_2)
        If System.IO.File.Exists(FileName_2_TextBox.Text) Then
            PictureBox2.Image = New Bitmap(FileName_2_TextBox.Text)
        End If
    End Sub

    Public Sub GetData_Exempel()

    End Sub
    ''' <summary>
    ''' Adds a bold Arial 11 heading paragraph after Before, with a coloured band: red when Language
    ''' is "Svenska", green otherwise.
    ''' </summary>
    Public Function Head1(ByVal Before As Object, ByVal Text As String) As Word.Paragraph
        Dim HeadFont As String = "Arial"
        Dim HeadFontsize As Integer = 11
        Dim backcolor As Word.WdColor
        If Language = "Svenska" Then
            backcolor = RGB(255, 0, 0)
        Else
            backcolor = RGB(103, 204, 179)
        End If

        Dim NewPara As Word.Paragraph
        ' On this Word range, Paragraphs.Add makes the new paragraph that follows Before, and the
        ' heading text goes into it.
        NewPara = Before.Range.Paragraphs.Add

        With NewPara
            .Format.SpaceBefore = 8
            .Format.SpaceAfter = 8
            .Format.LineSpacing = 3
            ' The "#" is a marker that the Find below replaces. Because the replace covers the
            ' whole paragraph, any "#" already in Text is replaced too.
            .Range.Text = Text & "#"
            With .Range
                .Font.Name = HeadFont
                .Font.Size = HeadFontsize
            End With
            With .Range.ParagraphFormat.Shading
                .BackgroundPatternColor = backcolor
            End With
            With .Range.ParagraphFormat
                .KeepWithNext = True
            End With
            .Range.Font.Bold = True
            ' The marker becomes an "I" at twice the heading size, in the band colour and lowered
            ' 5 points, so it does not show against the shading but makes the line taller.
            With .Range.Find
                .MatchCase = True
                .Text = "#"
                .Wrap = Word.WdFindWrap.wdFindStop
                'Replacement styles
                With .Replacement
                    .ClearFormatting()
                    .Text = "I"
                    .Font.Size = HeadFontsize * 2
                    .Font.Color = backcolor
                    .Font.Position = -5
                End With
                .Execute(Replace:=Word.WdReplace.wdReplaceAll)
            End With

            ' The empty paragraph after the heading is where the next call's Paragraphs.Add
            ' continues.
            .Range.InsertParagraphAfter()
        End With
        Return NewPara
    End Function

    ''' <summary>
    ''' Adds a bold Arial 11 sub-heading on white, kept with the next paragraph so it does not end a
    ''' page alone.
    ''' </summary>
    Public Function Head2(ByVal Before As Object, ByVal Text As String) As Word.Paragraph
        Dim HeadFont As String = "Arial"
        Dim HeadFontsize As Integer = 11

        Dim NewPara As Word.Paragraph
        NewPara = Before.Range.Paragraphs.Add

        With NewPara
            .Format.SpaceBefore = 1
            .Format.SpaceAfter = 1
            .Format.LineSpacing = 2

            .Range.Text = Text
            With .Range.Font
                .Name = HeadFont
                .Size = HeadFontsize
                .Bold = True
            End With
            ' These 4-point spacings override the 1-point values set through Format just above,
            ' since both refer to the same paragraph formatting.
            With .Range.ParagraphFormat
                .SpaceBefore = 4
                .SpaceAfter = 4
                ' White shading stops the sub-heading from carrying on the coloured band of a
                ' Head1 paragraph written before it.
                .Shading.BackgroundPatternColor = Word.WdColor.wdColorWhite
                .KeepWithNext = True
            End With
            .Range.Font.Bold = True
            .Range.InsertParagraphAfter()
        End With
        Return NewPara
    End Function

    ''' <summary>
    ''' Writes BlockText as one body paragraph per LF-separated line, chained after oParaBefore, and
    ''' returns the last paragraph added.
    ''' </summary>
    Public Function WriteBlock(ByVal objDoc As Object, ByVal oParaBefore As Object, ByVal BlockText As String, ByVal BreadFontName As String, ByVal BreadFontSize As VariantType, Optional ByVal nrofrows As Integer = 6) As Object
        Dim Ind As Integer
        Dim CheckText As String
        Dim TempText As String
        Dim NewPara As Object
        Dim ParaArr() As String

        'Tar bort tomma rader i slutet på texten:
        Ind = BlockText.Length
        CheckText = Microsoft.VisualBasic.Mid(BlockText, Ind, 1)
        ' Trailing LF, CR and spaces are stripped one character at a time. The loop stops at one
        ' character, so a lone remaining character is kept.
        Do Until (CheckText <> vbLf And CheckText <> vbCr And CheckText <> " ") Or BlockText.Length <= 1
            BlockText = Microsoft.VisualBasic.Left(BlockText, Ind - 1)
            Ind = BlockText.Length
            CheckText = Microsoft.VisualBasic.Mid(BlockText, Ind, 1)
        Loop

        'Tar bort tomma rader i början på texten:
        Ind = 1
        CheckText = Microsoft.VisualBasic.Mid(BlockText, 1, 1)
        ' Leading blank lines are stripped, but leading spaces are not; each line is trimmed later
        ' anyway.
        Do Until (CheckText <> vbLf And CheckText <> vbCr) Or BlockText.Length <= 1
            BlockText = Microsoft.VisualBasic.Right(BlockText, BlockText.Length - 1)
            CheckText = Microsoft.VisualBasic.Mid(BlockText, 1, 1)
        Loop
        ' The split is on LF only, so CR characters left in a line are removed below.
        ParaArr = Split(BlockText, vbLf)

        For Ind = 0 To ParaArr.Count - 1
            TempText = Replace(Trim(ParaArr(Ind)), vbLf, "")
            TempText = Replace(TempText, vbCr, "")

            NewPara = oParaBefore.Range.Paragraphs.Add
            ' The previous paragraph is kept with the new one, which holds a block together with
            ' its header across page breaks.
            oParaBefore.Range.ParagraphFormat.KeepWithNext = True
            NewPara.Range.Text = TempText
            NewPara.Range.Font.Name = BreadFontName
            NewPara.Range.Font.Size = BreadFontSize
            NewPara.Range.Font.Bold = False
            NewPara.Range.ParagraphFormat.SpaceBefore = 5
            ' &HFFFFFF is white in Word's colour value, so the body paragraph does not inherit the
            ' shading of a heading before it.
            NewPara.Range.ParagraphFormat.Shading.BackgroundPatternColor = &HFFFFFF

            ' With nrofrows = 6 and 10 lines, this test holds for Ind 5 to 9, and it also holds
            ' for every empty line.
            If TempText = "" Or ParaArr.Count - Ind < nrofrows Then
                oParaBefore.Range.ParagraphFormat.KeepWithNext = True
            End If

            NewPara.Range.InsertParagraphAfter()
            ' The new paragraph becomes the anchor for the next line, so the lines appear in
            ' order.
            oParaBefore = NewPara
        Next
        Return NewPara
    End Function

    ''' <summary>
    ''' Writes BlockText, trimmed at both ends, as a single bold paragraph after oParaBefore,
    ''' starting a new page first when the spot is low on the page.
    ''' </summary>
    Public Function WriteHeader(ByVal objDoc As Object, ByVal oParaBefore As Object, ByVal BlockText As String, ByVal BreadFontName As String, ByVal BreadFontSize As VariantType) As Object
        Dim NewPara As Object
        Dim VertPos As Double

        ' Leading and trailing CR, LF and spaces are removed so the header is a single clean line;
        ' empty text ends both loops at once.
        Do While Microsoft.VisualBasic.Left(BlockText, 1) = vbCr Or Microsoft.VisualBasic.Left(BlockText, 1) = vbLf Or Microsoft.VisualBasic.Left(BlockText, 1) = " "
            BlockText = Microsoft.VisualBasic.Mid(BlockText, 2)
        Loop
        Do While Microsoft.VisualBasic.Right(BlockText, 1) = vbCr Or Microsoft.VisualBasic.Right(BlockText, 1) = vbLf _
      Or Microsoft.VisualBasic.Right(BlockText, 1) = " "
            BlockText = Microsoft.VisualBasic.Left(BlockText, BlockText.Length - 1)
        Loop

        NewPara = oParaBefore.Range.Paragraphs.Add

        ' Word reports the vertical position in points. A header below 600 points from the top of
        ' the page gets a page break, so it does not sit at the foot with its block on the next
        ' page.
        VertPos = NewPara.Range.Information(Word.WdInformation.wdVerticalPositionRelativeToPage)
        If VertPos > 600 Then
            NewPara.Range.InsertBreak(Type:=Word.WdBreakType.wdPageBreak)
            NewPara.Range.InsertParagraphAfter()
        End If
        ' The header text goes into a further paragraph, after the break when one was inserted.
        NewPara = NewPara.Range.Paragraphs.Add
        NewPara.Range.Text = BlockText
        NewPara.Range.Font.Name = BreadFontName
        NewPara.Range.Font.Size = BreadFontSize
        NewPara.Range.Font.Bold = True
        NewPara.Range.InsertParagraphAfter()
        Return NewPara
    End Function
    ''' <summary>
    ''' Writes a header and its text block only when the block holds something other than spaces,
    ''' tabs and line feeds, and returns the paragraph to continue from.
    ''' </summary>
    Public Function WriteAll(ByVal objDoc As Object, ByVal oParaBefore As Object, ByVal HeaderText As String, ByVal BlockText As String, ByVal BreadFontName As String, ByVal BreadFontSize As VariantType) As Object
        Dim TestText As String
        'Kontroll om något skall skrivas

        TestText = Replace(BlockText, " ", "")
        TestText = Replace(TestText, vbTab, "")
        TestText = Replace(TestText, vbLf, "")
        ' Example: a block of "  \n\t" reduces to "" and is skipped, so the section and its header
        ' are left out of the document.
        If TestText <> "" Then
            Dim paraHeader = WriteHeader(objDoc, oParaBefore, HeaderText, BreadFontName, BreadFontSize)
            Dim paraAll = WriteBlock(objDoc, paraHeader, BlockText, BreadFontName, BreadFontSize, 6)
            Return paraAll
        Else
            ' Returning the anchor unchanged lets ToWord keep chaining calls when a section is
            ' skipped.
            Return oParaBefore
        End If
    End Function

    ''' <summary>
    ''' Formats a number as text without decimals, either by rounding (the default) or by cutting at
    ''' the first decimal separator.
    ''' </summary>
    Public Function NoDec(ByVal Value As String, Optional ByVal CorrectSplit As Boolean = True) As String
        Dim Ind As Integer
        If CorrectSplit Then
            Dim TestValue As Single
            ' The comma is turned into a dot because Val reads only a dot as a decimal point.
            ' "123,6" becomes 123.6 and is formatted as "124"; text that does not begin with a
            ' number gives "0".
            TestValue = Val(Replace(Value, ",", "."))
            Return Format(TestValue, "0")
        Else
            ' Truncating path: "123,6" or "123.6" gives "123", and a value without a separator is
            ' returned unchanged.
            For Ind = 1 To Value.Length
                If Mid(Value, Ind, 1) = "," Or Mid(Value, Ind, 1) = "." Then Return Microsoft.VisualBasic.Left(Value, Ind - 1)
            Next
        End If
        Return Value
    End Function


    ''' <summary>
    ''' Deletes empty paragraphs from the end of the document, working backwards, then starts a new
    ''' page at the last non-empty paragraph if it sits low on the page.
    ''' </summary>
    Public Sub CleanParagraph(ByVal objRange As Object)
        Dim Ind As Integer
        Dim Ind_2 As Integer
        Dim VertPos As Object
        Dim ParaInd As Object
        ' The loop starts one before the last paragraph, so the final paragraph mark is never
        ' examined or deleted. A text of length 1 or less is only a paragraph mark.
        For ParaInd = objRange.Paragraphs.Count - 1 To 1 Step -1
            Ind_2 = objRange.Paragraphs(ParaInd).Range.text.length
            If Ind_2 <= 1 Then
                objRange.Paragraphs(ParaInd).Range.Delete
            Else
                Ind = ParaInd
                Exit For
            End If
        Next

        ' Beyond 650 points from the top, a page break is inserted at the last written paragraph,
        ' so the Head1 that ToWord writes next starts on a fresh page.
        VertPos = objRange.Paragraphs(Ind).range.Information(Word.WdInformation.wdVerticalPositionRelativeToPage)
        If VertPos > 650 Then
            objRange.Paragraphs(Ind).range.InsertBreak(Type:=Word.WdBreakType.wdPageBreak)
        End If

    End Sub
    Private Sub Active_Panel_Close_button_Click(sender As Object, e As EventArgs) Handles Active_Panel_Close_button.Click
        Active_Panel.Visible = False
    End Sub

    Private Sub Active_Panel_Show_PDF_button_Click(sender As Object, e As EventArgs) Handles Active_Panel_Show_PDF_button.Click
        ' Opens the document ToWord last saved with the program associated with its file type.
        System.Diagnostics.Process.Start(DocSaveFile)
    End Sub
    Private Sub Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Print.Click

        Call ToWord()

    End Sub

    Private Sub beskrivning1_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TabPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage_01.Click

    End Sub

    Private Sub Load_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Load_1.Click
        Dim dialog_Status As Integer

        dialog_Status = OpenFileDialog.ShowDialog()
        If dialog_Status = DialogResult.OK Then
            FileName_1_TextBox.Text = OpenFileDialog.FileName
            ReplaceImage(PictureBox1, New Bitmap(FileName_1_TextBox.Text))
        End If

    End Sub

    Private Sub Load_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Load_2.Click
        Dim dialog_Status As Integer

        dialog_Status = OpenFileDialog.ShowDialog()
        If dialog_Status = DialogResult.OK Then
            FileName_2_TextBox.Text = OpenFileDialog.FileName
            PictureBox2.Image = New Bitmap(FileName_2_TextBox.Text)
        End If
    End Sub

    ''' <summary>
    ''' The example PDF name depends on Language, for example EX_2_Svenska.pdf, and is looked up in
    ''' the program directory.
    ''' </summary>
    Private Sub Example_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Example.Click
        Dim pdfname As String
        pdfname = "EX_2_" & Language & ".pdf"
        Dim example_file As String = program_directory & "\" & pdfname

        Try
            System.Diagnostics.Process.Start(example_file)
        Catch ex As Exception
            ' Process.Start fails both when the file is missing and when no program is associated
            ' with PDF; either case ends in this message.
            MsgBox(L.Text(Me, "To be able to view the example") & " (" & pdfname & ") " & L.Text(Me, "you must have an assosiaded pdfviewer. This can be downloded free from ADOBE's page."))
        End Try
    End Sub


    Private Sub Label14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Cancel: GP.report is restored from the copy taken on load, which discards SetData writes
    ''' made by saves or printing in this session.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        GP.report.CopyOf(GP.report_memory)
        Me.Close()
    End Sub

    ''' <summary>
    ''' OK: the current controls are kept in GP.report before the form closes.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        SetData()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads a report file into GP.report and, when reading succeeds, refills the controls and
    ''' remembers the path in FileName for a later plain save.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim dialog_Status As Integer
        Dim newFile As String

        dialog_Status = OpenFileDialog.ShowDialog()
        If dialog_Status = DialogResult.OK Then
            newFile = OpenFileDialog.FileName
            If System.IO.File.Exists(newFile) Then
                If GP.ReadReportData(newFile) Then
                    Call GetData()
                    FileName.Text = newFile
                    Beep()
                Else
                    MsgBox(L.UText(Me, "falied to read report text file:") & newFile)
                End If
            Else
                MsgBox(L.UText(Me, "can't find report text file:") & newFile)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Save As: SetData runs first so the file reflects what is on screen, and an existing file is
    ''' overwritten only after a Yes.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Call SetData()
        Dim dialog_Status As Integer
        Dim newFile As String

        dialog_Status = SaveFileDialog.ShowDialog()
        If dialog_Status = DialogResult.OK Then
            newFile = SaveFileDialog.FileName
            If System.IO.File.Exists(newFile) Then
                Dim ssvar As Integer
                ssvar = MsgBox(L.UText(Me, "The file exist! Do you whant to overwrite it?"), MsgBoxStyle.YesNo, L.UText(Me, "Overwrite?"))
                If ssvar = vbYes Then
                    If GP.SaveReportData(newFile) Then
                        FileName.Text = newFile
                        Beep()
                    Else
                        MsgBox(L.UText(Me, "falied to write report text file:") & newFile)
                    End If
                End If
            Else

                If GP.SaveReportData(newFile) Then
                    FileName.Text = newFile
                    Beep()
                Else
                    MsgBox(L.UText(Me, "falied to write report text file:") & newFile)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Plain save: it writes to the remembered path, but falls back to Save As when that file does
    ''' not exist or is the example report, so the example is never overwritten this way.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim exampleFile As String
        Dim newFile As String

        Call SetData()

        exampleFile = program_directory & "\" & L.Text(Me, "ExampleReport.xml")
        newFile = FileName.Text

        If System.IO.File.Exists(newFile) And Not (exampleFile = newFile) Then
            If GP.SaveReportData(newFile) Then
                Beep()
            Else
                MsgBox(L.UText(Me, "falied to write report text file:") & newFile)
            End If
        Else
            Call Button3_Click(sender, e)
        End If

    End Sub

    ''' <summary>
    ''' Trims a rich text box from its end until its text fits without a vertical scrollbar. Index
    ''' does not affect the trimming.
    ''' </summary>
    Public Sub LimitingText(ByVal TextBox As RichTextBox, ByVal Index As Integer)
        Dim lStyle As Integer
        ' -16 is GWL_STYLE and &H200000 is WS_VSCROLL in Win32, so the test checks whether the box
        ' shows a vertical scrollbar.
        lStyle = GetWindowLong(TextBox.Handle, -16)

        If lStyle And &H200000L Then
            Dim KEEPGOING As Boolean
            KEEPGOING = True
            ' Characters are removed one at a time from the end, keeping at least three, until the
            ' scrollbar style disappears.
            Do While KEEPGOING = True And TextBox.TextLength > 3
                TextBox.SelectionStart = TextBox.TextLength - 1
                TextBox.SelectionLength = 1
                TextBox.SelectedText = ""
                ' The style is re-read after each removal, because the scrollbar goes away only
                ' once the text fits the box height.
                KEEPGOING = (GetWindowLong(TextBox.Handle, -16) And &H200000L)
            Loop
        End If

    End Sub

    ''' <summary>
    ''' Each long-text box below is cut back to its visible area on every change through
    ''' LimitingText.
    ''' </summary>
    Private Sub Building_1_TextChanged(sender As Object, e As EventArgs) Handles Building_1.TextChanged
        LimitingText(Building_1, 1)
    End Sub

    Private Sub Building_2_TextChanged(sender As Object, e As EventArgs) Handles Building_2.TextChanged
        LimitingText(Building_2, 2)
    End Sub

    Private Sub Indoor_Climat_1_TextChanged(sender As Object, e As EventArgs) Handles Indoor_Climat_1.TextChanged
        LimitingText(Indoor_Climat_1, 3)
    End Sub

    Private Sub Indoor_Climat_2_TextChanged(sender As Object, e As EventArgs) Handles Indoor_Climat_2.TextChanged
        LimitingText(Indoor_Climat_2, 4)
    End Sub

    Private Sub Building_construction_1_TextChanged(sender As Object, e As EventArgs) Handles Building_construction_1.TextChanged
        LimitingText(Building_construction_1, 5)
    End Sub

    Private Sub Heating_system_1_TextChanged(sender As Object, e As EventArgs) Handles Heating_system_1.TextChanged
        LimitingText(Heating_system_1, 6)
    End Sub

    Private Sub Ventilation_system_1_TextChanged(sender As Object, e As EventArgs) Handles Ventilation_system_1.TextChanged
        LimitingText(Ventilation_system_1, 7)
    End Sub

    Private Sub HVAC_system_1_TextChanged(sender As Object, e As EventArgs) Handles HVAC_system_1.TextChanged
        LimitingText(HVAC_system_1, 8)
    End Sub

    Private Sub Lighting_1_TextChanged(sender As Object, e As EventArgs) Handles Lighting_1.TextChanged
        LimitingText(Lighting_1, 9)
    End Sub

    Private Sub Equipment_1_TextChanged(sender As Object, e As EventArgs) Handles Equipment_1.TextChanged
        LimitingText(Equipment_1, 10)
    End Sub

    Private Sub Control_system_1_TextChanged(sender As Object, e As EventArgs) Handles Control_system_1.TextChanged
        LimitingText(Control_system_1, 11)
    End Sub

    Private Sub Other_system_1_TextChanged(sender As Object, e As EventArgs) Handles Other_system_1.TextChanged
        LimitingText(Other_system_1, 12)
    End Sub

    Private Sub Energy_use_1_TextChanged(sender As Object, e As EventArgs) Handles Energy_use_1.TextChanged
        LimitingText(Energy_use_1, 13)
    End Sub

    Private Sub Measures_1_TextChanged(sender As Object, e As EventArgs) Handles Measures_1.TextChanged
        LimitingText(Measures_1, 14)
    End Sub

    Private Sub Results_Diagram_1_TextChanged(sender As Object, e As EventArgs) Handles Results_Diagram_1.TextChanged
        LimitingText(Results_Diagram_1, 15)
    End Sub

    ''' <summary>
    ''' The timer switches itself off on its first tick, so each start gives a single tick.
    ''' </summary>
    Private Sub Timer_ofScroll_Tick(sender As Object, e As EventArgs) Handles Timer_ofScroll.Tick
        Timer_ofScroll.Enabled = False

    End Sub

    ''' <summary>
    ''' A RichTextBox whose scroll positions can be read and set through the Win32 scroll-bar calls
    ''' of the containing form.
    ''' </summary>
    Public Class MyRichTextBox
        Inherits RichTextBox

        'Position of the horizontal scrollbar
        Public Property HScrollPos() As Integer
            Get
                'Get the current position of the scrollbar
                Return GetScrollPos(Me.Handle, SB_HORZ)
            End Get
            Set(ByVal pos As Integer)
                'Set the position of the scrollbar
                SetScrollPos(Me.Handle, SB_HORZ, pos, True)
            End Set
        End Property

        'Vertical scrollbar
        Public Property VScrollPos() As Integer
            Get
                Dim Inf As New SCROLLINFO
                Inf.fMask = 15
                ' Win32 requires cbSize to hold the structure size before GetScrollInfo fills it.
                Inf.cbSize = Len(Inf)
                If GetScrollInfo(Me.Handle, SB_VERT, Inf) Then
                    Return Inf.nPos
                End If
                ' When the call fails, the position is reported as 0.
                Return 0
            End Get
            Set(ByVal pos As Integer)
                'Set the position of the scrollbar
                SetScrollPos(Me.Handle, SB_VERT, pos, True)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Shows the sum of the four electricity figures in Label7; ToWord calls it before copying
    ''' Label6 and Label7 into the document.
    ''' </summary>
    Public Sub print_sum_electricity()
        Dim Test As String = L.UText(Me, "Sum electricity are")
        Dim Test1 As String = "[kWh/m², " & L.Text(Me, "år") & "]"

        If Test = "" Then
            Label6.Text = ""
            Label7.Text = ""

        Else
            ' The + terms are added before & joins the text. "10", "5", "2" and "3" give "… 20
            ' [kWh/m², år]"; Val stops at a comma, so "10,5" counts as 10.
            Label7.Text = Test & " " & Val(BBR_HE.Text) + Val(BBR_VE.Text) + Val(BBR_HEL.Text) + Val(BBR_CO.Text) & " " & Test1
        End If
    End Sub

    ''' <summary>
    ''' Every energy box refreshes the sum on change, including the two that are not part of it.
    ''' </summary>
    Private Sub BBR_ALL_TextChanged(sender As Object, e As EventArgs) Handles BBR_ALL.TextChanged
        Call print_sum_electricity()
    End Sub

    Private Sub BBR_FE_TextChanged(sender As Object, e As EventArgs) Handles BBR_FE.TextChanged
        Call print_sum_electricity()
    End Sub

    Private Sub BBR_CO_TextChanged(sender As Object, e As EventArgs) Handles BBR_CO.TextChanged
        Call print_sum_electricity()
    End Sub

    Private Sub BBR_HE_TextChanged(sender As Object, e As EventArgs) Handles BBR_HE.TextChanged
        Call print_sum_electricity()
    End Sub

    Private Sub BBR_HEL_TextChanged(sender As Object, e As EventArgs) Handles BBR_HEL.TextChanged
        Call print_sum_electricity()
    End Sub

    Private Sub BBR_VE_TextChanged(sender As Object, e As EventArgs) Handles BBR_VE.TextChanged
        Call print_sum_electricity()
    End Sub
    ''' <summary>
    ''' Writes the report into a Word document: the title rows and the two photos, the texts of
    ''' the tabs, the energy figures, the measures with the figures of the main table, and the
    ''' graphs as pictures. It is saved in the user's documents, as PDF when P.PDF, and
    ''' Active_Panel then tells where.
    ''' </summary>
    Public Sub ToWord()
        Dim BreadFont As String = "Times New Roman"
        Dim BreadFontSize As Integer = 10
        Dim objWord As Object
        Dim objDoc As Object
        Dim Para As Object
        Dim Rows As String

        ' SetData first so the document and GP.report match the screen.
        Call SetData()
        ' CreateText puts the logo on the clipboard for the top of the document.
        Call CreateText()
        ' Late binding through CreateObject starts a new Word instance, which is shut down at the
        ' end of this method.
        objWord = CreateObject("Word.Application")
        objDoc = objWord.Documents.Add
        Para = objDoc.Paragraphs(1)
        ' The logo left on the clipboard is pasted into the first paragraph, ahead of all text.
        Para.Range.Paste()

        Para = Head1(Para, L.UText(Me, "Totalconcept stage 1") & " - " & L.UText(Me, "Selection of energy-saving measures"))
        ' Rows are joined with LF so WriteBlock makes one paragraph per row, with a tab between
        ' each label and its value.
        Rows = L.UText(Me, "Property") & ":" & vbTab & Fastighet.Text & vbLf & L.UText(Me, "Property owner") & ":" & vbTab & Fastighetsägare.Text & vbLf & L.UText(Me, "Konsultant") & ":" & vbTab & Konsulter.Text
        Rows = Rows & vbLf & byggår_L.Text & ":" & vbTab & byggår.Text & vbLf & Verksamhet_L.Text & ":" & vbTab & verksamhet.Text & vbLf & AreaOfBuilding_Label.Text & ":" & vbTab & NoDec(AreaOfBuilding.Text)
        Para = WriteBlock(objDoc, Para, Rows, BreadFont, BreadFontSize)
        Para = WritePicture(objDoc, Para, FileName_1_TextBox.Text)
        Para = WritePicture(objDoc, Para, FileName_2_TextBox.Text)

        ' Trailing empty paragraphs are removed and a page break is added if needed before each
        ' new main section.
        CleanParagraph(objDoc)
        Para = Head1(Para, L.UText(Me, "Present state"))
        Para = WriteAll(objDoc, Para, TabPage_01.Text, Building_1.Text & vbLf & Building_2.Text, BreadFont, BreadFontSize)
        Para = WriteAll(objDoc, Para, TabPage_05.Text, Building_construction_1.Text, BreadFont, BreadFontSize)
        Para = WriteAll(objDoc, Para, TabPage_04.Text, Indoor_Climat_1.Text & vbLf & Indoor_Climat_2.Text, BreadFont, BreadFontSize)
        Para = WriteAll(objDoc, Para, TabPage_06.Text, Heating_system_1.Text, BreadFont, BreadFontSize)
        Para = WriteAll(objDoc, Para, TabPage_07.Text, Ventilation_system_1.Text, BreadFont, BreadFontSize)
        Para = WriteAll(objDoc, Para, TabPage_08.Text, HVAC_system_1.Text, BreadFont, BreadFontSize)
        Para = WriteAll(objDoc, Para, TabPage_09.Text, Lighting_1.Text, BreadFont, BreadFontSize)
        Para = WriteAll(objDoc, Para, TabPage_10.Text, Equipment_1.Text, BreadFont, BreadFontSize)
        Para = WriteAll(objDoc, Para, TabPage_11.Text, Control_system_1.Text, BreadFont, BreadFontSize)
        Para = WriteAll(objDoc, Para, TabPage_12.Text, Other_system_1.Text, BreadFont, BreadFontSize)
        Para = WriteAll(objDoc, Para, TabPage_13.Text, Energy_use_1.Text, BreadFont, BreadFontSize)
        Para = Head2(Para, Label4.Text & " " & NoDec(BBR_ALL.Text))
        ' Refreshes Label6 and Label7 so the rows below use the current sum.
        Call print_sum_electricity()
        Rows = Label5.Text & vbTab & NoDec(BBR_FE.Text) & vbLf & Label22.Text & vbTab & NoDec(BBR_HEL.Text) & vbLf & Label3.Text & vbTab & NoDec(BBR_HE.Text) & vbLf & Label8.Text & vbTab & NoDec(BBR_CO.Text)
        Rows = Rows & vbLf & Label6.Text & " " & Label1.Text & vbTab & NoDec(BBR_VE.Text) & vbLf & Label7.Text
        Para = WriteBlock(objDoc, Para, Rows, BreadFont, BreadFontSize)

        CleanParagraph(objDoc)
        Para = Head1(Para, TabPage_14.Text)
        ' The measures in the columns of the main table, headers first.
        Rows = Measures_1.Text & vbLf
        ' Row 0 holds the column titles of the selected columns, and rows 1 to GP.NoMeasures hold
        ' their values from STform. Each cell ends with a tab.
        For i = 0 To GP.NoMeasures
            For k = 0 To CI.SelectedColumnListPointerNr - 1
                Dim SEL = CI.ColumnList(CI.SelectedColumnListPointer(k))
                Rows = Rows & If(i = 0, Trim(SEL.Text), STform.GetColumnvalue(SEL, i, k)) & vbTab
            Next
            Rows = Rows & vbLf
        Next
        Para = WriteBlock(objDoc, Para, Rows, BreadFont, BreadFontSize)
        Para = WriteAll(objDoc, Para, TabPage_15.Text, Results_Diagram_1.Text, BreadFont, BreadFontSize)
        Para = WritePicture(objDoc, Para, GraphFile(1))
        Para = WritePicture(objDoc, Para, GraphFile(2))
        CleanParagraph(objDoc)

        ' The document goes to the user's Documents folder under the translated "Report" name,
        ' replacing any earlier file with that name and extension.
        DocSaveFile = System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, L.Text(Me, "Report"))
        ' PDF takes precedence over Word 2007 format; with neither chosen, the older .doc format
        ' is used.
        If P.PDF Then
            DocSaveFile = DocSaveFile & ".pdf"
            objDoc.SaveAs(DocSaveFile, Word.WdSaveFormat.wdFormatPDF)
        ElseIf P.Word2007 Then
            DocSaveFile = DocSaveFile & ".docx"
            objDoc.SaveAs(DocSaveFile, Word.WdSaveFormat.wdFormatDocumentDefault)
        Else
            DocSaveFile = DocSaveFile & ".doc"
            objDoc.SaveAs(DocSaveFile, Word.WdSaveFormat.wdFormatDocument)
        End If
        ' The document is closed and Word quit once the file is saved, so no Word instance is left
        ' running.
        objDoc.Close()
        objWord.Quit()

        IText.Text = L.UText(Me, "Document are created") & vbNewLine & DocSaveFile
        Active_Panel.Visible = True
        Active_Panel.BringToFront()
    End Sub

    ''' <summary>
    ''' Adds a paragraph after Before holding the picture of FileName, when that file exists.
    ''' </summary>
    Private Function WritePicture(ByVal objDoc As Object, ByVal Before As Object, ByVal FileName As String) As Object
        If Not System.IO.File.Exists(FileName) Then Return Before
        Dim NewPara As Object = Before.Range.Paragraphs.Add
        ' The picture is embedded rather than linked, so the saved document does not need the
        ' image file afterwards.
        objDoc.InlineShapes.AddPicture(FileName:=FileName, LinkToFile:=False, SaveWithDocument:=True, Range:=NewPara.Range)
        NewPara.Range.InsertParagraphAfter()
        Return NewPara
    End Function

    ''' <summary>
    ''' Draws graph 1 (total concept) or 2 (before and after) as the program's Copy does, into a
    ''' picture box that is never shown, and saves it as a picture in the temp folder.
    ''' </summary>
    Private Function GraphFile(ByVal DiagramType As Integer) As String
        ' The box is sized from STform so the saved graph has the same dimensions as the one the
        ' program draws elsewhere.
        Dim TempPictureBox As New PictureBox
        TempPictureBox.Width = STform.GeneralWidth
        TempPictureBox.Height = STform.GeneralHeight
        If DiagramType = 1 Then
            DrawDiagram_24N.DrawDiag_24N(TempPictureBox, 2, System.Drawing.Color.White)
        Else
            DrawDiagram_BeforeAfter.DrawDiag_BeforeAfter(TempPictureBox, 2, System.Drawing.Color.White)
        End If
        ' DrawToBitmap copies what the drawing routine put in the unseen box into a bitmap of the
        ' same size.
        Dim TempBitmap As New System.Drawing.Bitmap(TempPictureBox.Width, TempPictureBox.Height)
        TempPictureBox.DrawToBitmap(TempBitmap, New Rectangle(0, 0, TempBitmap.Width, TempBitmap.Height))
        ' Each graph type has a fixed file name in the temp folder, so each run overwrites the
        ' previous image; assigning to GraphFile sets the returned path.
        GraphFile = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "TotalTool_graph_" & DiagramType & ".png")
        TempBitmap.Save(GraphFile, System.Drawing.Imaging.ImageFormat.Png)
        TempBitmap.Dispose()
    End Function
End Class
