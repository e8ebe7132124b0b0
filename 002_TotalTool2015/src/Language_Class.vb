''' <summary>
''' Translates user-interface text and keeps the translation data behind it. ReadFile loads a
''' tag-based language file into per-page Language_1_Class parts. Text_ routes each lookup to the
''' part named after the sending form, creating that part on first use. RenameForm walks a form's
''' controls and replaces their captions with translated, capitalised text. GetTag and SelText form
''' a small cursor parser over the shared Buffer string, which the parts' own ReadFile also consumes
''' through Me, so parsing must run strictly in order. In Program_EditMode, extra passes merge the
''' Swedish keys into the English data and write review files.
''' </summary>
Public Class Language_Class
    Public FileNr As Integer
    Public FilePath As String
    Public Name As String
    ''' <summary>
    ''' Written into each form's FormLanguage by RenameForm, which marks that form as already
    ''' translated.
    ''' </summary>
    Public Language As String = "Svenska"         'Current selected language
    ''' <summary>
    ''' Holds the unparsed rest of a file. GetTag and SelText cut text off its front, so every
    ''' reader shares one read position.
    ''' </summary>
    Public Buffer As String
    ''' <summary>
    ''' Copy of Buffer taken just before each GetTag call, so a caller can step back one tag.
    ''' </summary>
    Public BufferMemory As String
    ''' <summary>
    ''' All three part arrays are used from index 1 up to their matching count. ReDim Preserve
    ''' always leaves index 0 and one spare slot at the top unused.
    ''' </summary>
    Private Parts_() As Language_1_Class
    Private Parts_1() As Language_1_Class
    Private Parts_2() As Language_1_Class
    Public PartsNoOf As Integer
    Public PartsNoOf_1 As Integer
    Public PartsNoOf_2 As Integer
    Private objReader As System.IO.StreamReader
    Public UnfoundStrings As String
    ''' <summary>
    ''' Separator line that PrintFile_S writes between parts. ReadFile removes it before parsing so
    ''' it cannot be read as text.
    ''' </summary>
    Private BreakString As String = "-----------------------------------------------------" + vbNewLine

    ''' <summary>
    ''' Gives direct access to a loaded part by its 1-based position, with no check against
    ''' PartsNoOf.
    ''' </summary>
    Default Public Property Part(ByVal Index As Integer) As Language_1_Class
        Get
            Part = Parts_(Index)
        End Get
        Set(ByVal Value As Language_1_Class)
            Parts_(Index) = Value
        End Set
    End Property

    ''' <summary>
    ''' Same lookup as Text, with the first character upper-cased, so "open file" becomes "Open
    ''' file". An empty result stays empty, because Left and Mid both return "" there.
    ''' </summary>
    Public Function UText(ByVal Sender As Object, ByVal EnglishText As String) As String
        Dim a As String
        'Change first Char to Caption style
        a = Text_(Sender, EnglishText)
        a = UCase(Left(a, 1)) & Mid(a, 2)
        UText = a
    End Function

    Public Function Text(ByVal Sender As Object, ByVal EnglishText As String) As String
        Dim a As String
        a = Text_(Sender, EnglishText)
        Text = a
    End Function
    ''' <summary>
    ''' Any text holding at least one letter from the fixed alphabet gives a positive sum and is
    ''' translated. Other text is returned unchanged: "123" or "--" sums to 0. The part is chosen by
    ''' the sender: a Form gives its lower-cased Name, a String is lower-cased, and anything else
    ''' gives "". All non-form, non-string callers therefore share one part.
    ''' </summary>
    Public Function Text_(ByVal Sender As Object, ByVal EnglishText As String) As String
        Dim b As Language_1_Class
        Dim c As Integer
        Dim a As Integer
        Dim EngText As String

        a = 0
        For c = 1 To Len(EnglishText) Step 1
            a = a + InStr("ABCDEFGHIJKLMNOPQRSTUXYZÅÄÖabcdefghijklmnopqrstuxyzåäö", Mid(EnglishText, c, 1))
        Next
        If a > 0 Then
            a = 0
            If TypeOf Sender Is Form Then
                EngText = LCase(Sender.name)
            ElseIf TypeOf Sender Is String Then
                EngText = LCase(Sender)
            Else
                EngText = ""
            End If

            'Search for Object
            For c = 1 To PartsNoOf
                If EngText = Parts_(c).Name Then
                    a = c
                    Exit For
                End If
            Next

            If a > 0 Then
                'Object found
                b = Parts_(c)
            Else
                'Object Not Found - Add new
                PartsNoOf = PartsNoOf + 1
                ReDim Preserve Parts_(PartsNoOf + 1)
                Parts_(PartsNoOf) = New Language_1_Class
                Parts_(PartsNoOf).Name = EngText
                b = Parts_(PartsNoOf)
            End If
            Text_ = b.Text(Me, EnglishText)
        Else
            Text_ = EnglishText
        End If
    End Function

    ''' <summary>
    ''' Parsing assumes the whole file is one run of tags. Line breaks and separator lines are
    ''' removed first, so tag and text boundaries come only from "&lt;" and "&gt;". If the file is
    ''' missing, a message is shown and no parts are loaded.
    ''' </summary>
    Public Sub ReadFile(ByVal Path As String)
        Dim part1 As String
        Dim Key1, Page1 As String

        FilePath = Path
        FileNr = FreeFile()
        If System.IO.File.Exists(Path) Then
            objReader = New System.IO.StreamReader(Path)
            Buffer = objReader.ReadToEnd()
            objReader.Close()
        Else
            MsgBox(L.Text(Me, "File (" & Path & ") Does Not Exist"))
            Exit Sub
        End If
        Buffer = Replace(Buffer, BreakString, "")
        Buffer = Replace(Buffer, vbLf, "")
        Buffer = Replace(Buffer, vbCr, "")

        part1 = GetTag()
        PartsNoOf = 0
        ' Each top-level tag starts a part. The part's ReadFile reads its own entries from Buffer,
        ' and then the next tag read here is the following part's name. The loop ends at a
        ' "/language" tag or when GetTag reports "END" for an exhausted buffer.
        Do Until LCase(part1) = "/language" Or part1 = "END"
            'New page in language file
            PartsNoOf = PartsNoOf + 1
            ReDim Preserve Parts_(PartsNoOf + 1)
            Parts_(PartsNoOf) = New Language_1_Class
            Parts_(PartsNoOf).ReadFile(Me, LCase(part1))

            part1 = GetTag()
        Loop


        ' Edit mode only. The loaded data is dumped with each key written as both tag and text. A
        ' fixed English file and a Swedish file with an "e" suffix are reloaded into Parts_1 and
        ' Parts_2, the Swedish keys are merged into the English parts, and the result is written
        ' to Path with "et" appended.
        If Program_EditMode Then
            'Write complete data file
            FileNr = FreeFile()
            ' Each part becomes "<name>" and then one "<key>key</>" line per entry. It ends with
            ' "</object>" and a dashed line.
            Dim f As System.IO.StreamWriter = System.IO.File.CreateText(Path + "e")
            For y1 = 1 To PartsNoOf
                f.Write("<" + Parts_(y1).Name + ">" + vbNewLine)
                For y2 = 1 To Parts_(y1).TextNoOf
                    f.Write("<" + Parts_(y1).TextKeys(y2) + ">" + Parts_(y1).TextKeys(y2) + "</" + ">" + vbNewLine)
                Next y2
                f.Write("</object>" + vbNewLine)
                f.Write("--------------------------------------------------------------------------------" + vbNewLine)
            Next y1
            f.Close()

            'Reread language file
            FilePath = Path
            FileNr = FreeFile()
            Buffer = ""
            If System.IO.File.Exists("c:\TotalTool-2015\English_lan.xml") Then
                objReader = New System.IO.StreamReader("c:\TotalTool-2015\English_lan.xml")
                Buffer = objReader.ReadToEnd()
                objReader.Close()
            Else
                MsgBox(L.Text(Me, "File (" & Path & ") Does Not Exist"))
                Exit Sub
            End If
            Buffer = Replace(Buffer, BreakString, "")
            Buffer = Replace(Buffer, vbLf, "")
            Buffer = Replace(Buffer, vbCr, "")
            part1 = GetTag()
            PartsNoOf_1 = 0
            Do Until LCase(part1) = "/language" Or part1 = "END"
                'New part in language file
                PartsNoOf_1 = PartsNoOf_1 + 1
                ReDim Preserve Parts_1(PartsNoOf_1 + 1)
                Parts_1(PartsNoOf_1) = New Language_1_Class
                Parts_1(PartsNoOf_1).ReadFile(Me, LCase(part1))
                Key1 = Parts_1(PartsNoOf_1).TextKeys(1)
                Page1 = Parts_1(PartsNoOf_1).TextBas(1)

                part1 = GetTag()
            Loop
            'Reread Swedish file
            Buffer = ""
            If System.IO.File.Exists("c:\TotalTool-2015\Svenska_lan.xmle") Then
                objReader = New System.IO.StreamReader("c:\TotalTool-2015\Svenska_lan.xmle")
                Buffer = objReader.ReadToEnd()
                objReader.Close()
            Else
                MsgBox(L.Text(Me, "File (" & Path & ") Does Not Exist"))
                Exit Sub
            End If
            part1 = GetTag()
            PartsNoOf_2 = 0
            Do Until LCase(part1) = "/language" Or part1 = "END"
                'New page in language file
                PartsNoOf_2 = PartsNoOf_2 + 1
                ReDim Preserve Parts_2(PartsNoOf_2 + 1)
                Parts_2(PartsNoOf_2) = New Language_1_Class
                Parts_2(PartsNoOf_2).ReadFile(Me, LCase(part1))
                Key1 = Parts_2(PartsNoOf_2).TextKeys(1)
                Page1 = Parts_2(PartsNoOf_2).TextBas(1)

                part1 = GetTag()
            Loop

            Dim Index As Integer
            'Part all pages
            For x0 = 1 To PartsNoOf_2
                'Check Page
                Index = -1
                For x1 = 1 To PartsNoOf_1
                    If Parts_1(x1).Name = Parts_2(x0).Name Then
                        Index = x1
                    End If
                Next x1
                If Index > -1 Then
                    'Part (Dialog actual) found in English file
                    For x2 = 1 To Parts_2(x0).TextNoOf
                        ' A Swedish key that has no equal key in the English part is added to it,
                        ' together with its Swedish text.
                        Dim Found As Boolean = False
                        'Check if text key in swedish exists in English
                        For x3 = 1 To Parts_1(Index).TextNoOf
                            If Parts_2(x0).TextKeys(x2) = Parts_1(Index).TextKeys(x3) Then
                                Found = True
                            End If
                        Next
                        Key1 = Parts_1(Index).TextKeys(1)
                        Page1 = Parts_1(Index).TextBas(1)
                        'add key if not in English
                        If Found = False Then Parts_1(Index).AddNew(Parts_2(x0).TextKeys(x2), Parts_2(x0).TextBas(x2))
                    Next x2
                    'Add Data to English
                    Parts_2(x0).Copy(Parts_1(Index))
                End If
            Next x0

            'Write complete data file
            FileNr = FreeFile()
            Dim fe As System.IO.StreamWriter = System.IO.File.CreateText(Path + "et")
            For y1 = 1 To PartsNoOf_2
                fe.Write("<" + Parts_2(y1).Name + ">" + vbNewLine)
                For y2 = 1 To Parts_2(y1).TextNoOf
                    fe.Write("<" + Parts_2(y1).TextKeys(y2) + ">" + Parts_2(y1).TextBas(y2) + "</" + ">" + vbNewLine)
                Next y2
                fe.Write("</object>" + vbNewLine)
                ' Write a break section.
                fe.Write("--------------------------------------------------------------------------------" + vbNewLine)
            Next y1
            fe.Close()
        End If

    End Sub

    ''' <summary>
    ''' Writes every loaded part using the part's own PrintFile_S text, with BreakString before each
    ''' one, so the output can be read back by ReadFile.
    ''' </summary>
    Public Sub PrintFile_S(ByVal Path As String)
        FileNr = FreeFile()
        Dim f As System.IO.StreamWriter = System.IO.File.CreateText(Path)
        For c = 1 To PartsNoOf
            f.Write(BreakString)
            f.Write(Parts_(c).PrintFile_S)
        Next
        f.Close()
    End Sub

    ''' <summary>
    ''' Same as PrintFile_S, but uses each part's PrintFile_E text and writes no separators.
    ''' </summary>
    Public Sub PrintFile_E(ByVal Path As String)
        FileNr = FreeFile()
        Dim f As System.IO.StreamWriter = System.IO.File.CreateText(Path)
        For c = 1 To PartsNoOf
            f.Write(Parts_(c).PrintFile_E)
        Next
        f.Close()
    End Sub

    ''' <summary>
    ''' Skips to the next "&lt;" and returns the text up to the first "&gt;", then cuts Buffer to
    ''' the text after it. For example, "xx&lt;menu&gt;Open&lt;/&gt;" returns "menu" and leaves
    ''' "Open&lt;/&gt;". A buffer of two characters or fewer returns "END" and is cleared.
    ''' </summary>
    Public Function GetTag() As String
        Dim X1 As Integer
        Dim A3 As String

        BufferMemory = Buffer
        If Len(Buffer) > 0 Then A3 = Left(Buffer, 1) Else A3 = ""
        Do Until A3 = "<" Or A3 = ""
            Buffer = Mid(Buffer, 2)
            If Len(Buffer) > 0 Then A3 = Left(Buffer, 1) Else A3 = ""
        Loop
        X1 = InStr(Buffer, ">")
        If Len(Buffer) > 2 Then
            A3 = Mid(Buffer, 2, X1 - 2)
        Else
            A3 = "END"
            X1 = 2
        End If

        ' When ">" is the last character, nothing is left to keep, so Buffer is emptied rather
        ' than cut.
        If Len(Buffer) > X1 + 1 Then
            Buffer = Mid(Buffer, X1 + 1)
        Else
            Buffer = ""
        End If
        GetTag = A3
    End Function

    ''' <summary>
    ''' Returns the text before the next "&lt;", then drops everything through the next "&gt;". For
    ''' example, "Open&lt;/&gt;" returns "Open": X1 is 7 and the length is 7, so Buffer becomes "".
    ''' </summary>
    Public Function SelText() As String
        Dim X1 As Integer
        Dim A3 As String
        X1 = InStr(Buffer, "<")
        A3 = Mid(Buffer, 1, X1 - 1)
        X1 = InStr(Buffer, ">")
        If Len(Buffer) > X1 + 1 Then
            Buffer = Mid(Buffer, X1 + 1)
        Else
            Buffer = ""
        End If
        SelText = A3
    End Function

    ''' <summary>
    ''' Recurses through nested menu levels. Only ToolStripMenuItem entries are translated, so
    ''' separators and other item types keep their text.
    ''' </summary>
    Public Sub renamesubs(ByVal Objects As ToolStripItemCollection, ByVal Sender As Object)
        For Each c As Object In Objects
            If c.name = "AToolStripMenuItem" Then
                c.name = c.name
            End If
            If TypeOf c Is ToolStripMenuItem Then
                c.Text = L.UText(Sender, c.text)
                If c.HasDropDownItems Then
                    renamesubs(c.DropDownItems, Sender)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs once per form. FormLanguage is empty before the first pass and then holds Language, so
    ''' later calls do nothing. Sender is late-bound and must expose FormLanguage, Text and
    ''' Controls.
    ''' </summary>
    Public Sub RenameForm(ByVal Sender As Object)
        UnfoundStrings = ""
        If Sender.FormLanguage = "" Then
            Sender.Text = L.UText(Sender, Sender.Text)
            Sender.FormLanguage = Language
            For Each c1 As System.Windows.Forms.Control In Sender.Controls
                ' This check comes before the Select because Select Case on GetType matches only
                ' exact types. Any ToolStrip-derived strip, such as a MenuStrip, is handled here
                ' and skipped past the Select.
                If TypeOf c1 Is ToolStrip Then
                    For Each c As Object In CType(c1, ToolStrip).Items
                        c.Text = L.UText(Sender, c.Text)
                        If TypeOf c Is ToolStripDropDownItem AndAlso c.HasDropDownItems Then
                            renamesubs(c.DropDownItems, Sender)
                        End If
                    Next
                    Continue For
                End If
                ' Only direct children of the form are visited here. Panels are searched
                ' recursively through CHeckPart, and tab pages one level deep.
                Select Case c1.GetType
                    Case GetType(Button)
                        c1.Text = L.UText(Sender, c1.Text)
                    Case GetType(Label)
                        c1.text = L.UText(Sender, c1.text)
                    Case GetType(LinkLabel)
                        c1.text = L.UText(Sender, c1.text)
                    Case GetType(TextBox)
                        c1.text = L.UText(Sender, c1.text)

                    Case GetType(CheckBox)
                        c1.text = L.UText(Sender, c1.text)

                    Case GetType(MenuStrip)
                        c1.text = L.UText(Sender, c1.text)
                    Case GetType(TextBox)
                        c1.text = L.UText(Sender, c1.text)
                    Case GetType(RadioButton)
                        c1.text = L.UText(Sender, c1.text)
                    Case GetType(PictureBox)
                        'Ignore the picture
                    Case GetType(DataGridView)
                        With CType(c1, DataGridView)
                            For Each c As Object In .Columns
                                c.headertext = L.UText(Sender, c.headertext)
                            Next
                        End With
                    ' Panel contents are translated by CHeckPart, which also descends into nested
                    ' panels.
                    Case GetType(Panel)
                        CHeckPart(Sender, c1)
                    ' List and combo boxes are left untouched, so their item texts stay as they
                    ' are.
                    Case GetType(ListBox)
                    Case GetType(ComboBox)
                    Case GetType(TabControl)
                        With CType(c1, TabControl)
                            For Each c000 As Object In .TabPages
                                c000.text = L.UText(Sender, c000.text)
                                ' Only Label and TextBox controls placed directly on a tab page
                                ' are translated.
                                For Each c As Control In c000.Controls
                                    Select Case c.GetType
                                        Case GetType(Label)
                                            c.text = L.UText(Sender, c.text)
                                        Case GetType(TextBox)
                                            c.text = L.UText(Sender, c.text)

                                    End Select

                                Next
                            Next
                        End With
                    ' Any exact control type not listed above, including subclasses of listed
                    ' types, shows a message and keeps its text.
                    Case Else
                        MsgBox("This type " + c1.GetType.ToString + " are not implemented!")
                End Select
            Next


            ' In edit mode the UnfoundStrings text is written beside the language file. The name
            ' comes from FilePath with ".xml" replaced by "N12.xml", and an existing file is
            ' overwritten.
            If Program_EditMode Then
                Dim un As String = Replace(FilePath, ".xml", "N12.xml")
                Dim uf As System.IO.StreamWriter = New IO.StreamWriter(un)
                uf.Write(UnfoundStrings)
                uf.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Translates the children of a container. It calls itself for nested panels, so any depth of
    ''' panels is covered.
    ''' </summary>
    Public Sub CHeckPart(ByVal Sender As Object, ByVal c As Object)
        Dim ControlName As String

        ControlName = c.name
        If ControlName = "CostPanel" Then
            ControlName = ControlName
        End If

        For Each c2 As Control In c.Controls
            Select Case c2.GetType
                ' Menu strips inside panels are not translated.
                Case GetType(MenuStrip)
                Case GetType(Button)
                    c2.Text = L.UText(Sender, c2.Text)

                Case GetType(TextBox)
                    c2.text = L.UText(Sender, c2.text)

                Case GetType(CheckBox)
                    c2.text = L.UText(Sender, c2.text)
                Case GetType(Label)
                    If c2.Name = "Label30" Then
                        c2.Name = c2.Name
                    End If
                    c2.text = L.UText(Sender, c2.text)

                Case GetType(PictureBox)
                    'Ignore the picture
                Case GetType(RadioButton)
                    c2.text = L.UText(Sender, c2.text)
                Case GetType(Panel)
                    'Call up again with the panel
                    CHeckPart(Sender, c2)

                Case GetType(DataGridView)
                    With CType(c2, DataGridView)
                        ' DataGridView headers are translated by column index, starting at 0.
                        For x2 = 0 To .ColumnCount - 1
                            .Columns(x2).HeaderText = L.UText(Sender, .Columns(x2).HeaderText)
                        Next
                    End With
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Edit mode only. The form's current captions are written to a text file named after the form,
    ''' one "&lt;text&gt;text&lt;/&gt;" line each, as a starting list for translation.
    ''' </summary>
    Sub PrintForm(ByVal Sender As Form)
        If Not Program_EditMode Then Exit Sub
        Dim uf As System.IO.StreamWriter = New IO.StreamWriter("C:\Text_For_Form_" + Sender.Name + ".txt")
        For Each c1 As System.Windows.Forms.Control In Sender.Controls
            If TypeOf c1 Is ToolStrip Then
                For Each c As Object In CType(c1, ToolStrip).Items
                    ' Each tool strip item and its first level of drop-down items are written.
                    ' Deeper menu levels are not listed.
                    uf.Write("<" + c.Text + ">" + c.text + "</>" + vbNewLine)
                    If TypeOf c Is ToolStripDropDownItem AndAlso c.HasDropDownItems Then
                        For Each c11 As Object In c.DropDownItems
                            uf.Write("<" + c11.Text + ">" + c11.Text + "</>" + vbNewLine)
                        Next
                    End If
                Next
                Continue For
            End If
            Select Case c1.GetType
                Case GetType(MenuStrip)
                Case GetType(TextBox)
                    uf.Write("<" + c1.text + ">" + c1.text + "</" + ">" + vbNewLine)
                Case GetType(Label), GetType(Button), GetType(CheckBox)
                    uf.Write("<" + c1.text + ">" + c1.text + "</" + ">" + vbNewLine)
                Case GetType(PictureBox)
                    'Ignore the picture
                Case GetType(TabControl)
                ' Panels are listed only one level deep. Nested panels and tab controls inside
                ' them add nothing.
                Case GetType(Panel)
                    For Each c2 As Control In c1.Controls
                        Select Case c2.GetType
                            Case GetType(MenuStrip)
                            Case GetType(TextBox)
                                uf.Write("<" + c2.text + ">" + c2.text + "</" + ">" + vbNewLine)
                            Case GetType(CheckBox)
                                uf.Write("<" + c2.text + ">" + c2.text + "</" + ">" + vbNewLine)
                            Case GetType(Label)
                                uf.Write("<" + c2.text + ">" + c2.text + "</" + ">" + vbNewLine)
                            Case GetType(PictureBox)
                                'Ignore the picture
                            Case GetType(Panel)

                            Case GetType(TabControl)
                        End Select
                    Next

                ' Any unlisted type only shows its type name, and nothing is written for it.
                Case Else
                    MsgBox(c1.GetType.ToString)

            End Select
        Next
        uf.Close()
    End Sub

End Class
