''' <summary>
''' Drives a WinForms dialog that shows the category tree held in CP.Cat as cascading combo boxes
''' above a list of files from the working directory, and offers two overlay panels for changing
''' that tree. Each overlay is opened by bringing the full-form HideRest control to the front and
''' then the panel above it, and is closed by hiding both. The category panel renames one level of
''' CP.Cat, with NrToEdit and MemOfEdit recording which node is being edited between opening and
''' confirming. The wizard panel edits three flat lists of names and file areas, where Order maps
''' each list row to its slot in WizardMemory so rows can move while their areas follow. Confirming
''' the wizard copies the lists into CP.OptionValue and rebuilds CP.Cat so that every node on a
''' level gets the same children, after which RedrawForm brings the combo boxes and file list layout
''' back in line with CP.Cat.
''' </summary>
Public Class LibraryForm
    Public FormLanguage As String = ""
    ''' <summary>
    ''' Fills the view selector with two entries whose order matches the index stored in
    ''' CP.Type_Of_View_Files: 0 lists file names, 1 lists project names read from each file.
    ''' </summary>
    Private Sub LibraryForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Type_Of_View_ComboBox.Items.Clear()
        Type_Of_View_ComboBox.Items.Add(L.UText(Me.Name, "Filenames"))
        Type_Of_View_ComboBox.Items.Add(L.UText(Me.Name, "ProjectNames"))
        ' Assigning SelectedIndex raises SelectedIndexChanged, whose handler stores the index back
        ' and reloads the file list, so the list is filled before the form appears. The stored
        ' value must be 0 or 1 for a list to load here; values outside -1 to 1 make the assignment
        ' throw.
        Type_Of_View_ComboBox.SelectedIndex = CP.Type_Of_View_Files
        L.RenameForm(Me)
        RedrawForm()
        ' Calls the resize handler directly so HideRest is sized to the form before any overlay
        ' panel is opened.
        LibraryForm_Resize(sender, e)
    End Sub

    ''' <summary>
    ''' Rebuilds the category area from CP.Cat: the first combo lists the root's children and, when
    ''' the chosen child has children of its own, the second combo lists those. Only the first two
    ''' levels are filled here; the controls for levels 3 to 5 are always hidden. The file list is
    ''' moved down and shortened by the same amount, so its bottom edge stays at
    ''' Categori_Label_1.Top + 438 in every case: 50+16+372, 90+16+332 and 130+16+292 all give 438.
    ''' </summary>
    Public Sub RedrawForm()
        Dim ListHeight, LabelTop As Integer
        ' Every call starts from the one-level layout and opens further levels only as CP.Cat
        ' requires, so controls left visible by an earlier, deeper tree are hidden again.
        Categori_Label_1.Visible = True
        Categori_ComboBox_1.Visible = True
        Categori_EditButton_1.Visible = True

        Categori_Label_2.Visible = False
        Categori_ComboBox_2.Visible = False
        Categori_EditButton_2.Visible = False
        Categori_Label_3.Visible = False
        Categori_ComboBox_3.Visible = False
        Categori_EditButton_3.Visible = False
        Categori_Label_4.Visible = False
        Categori_ComboBox_4.Visible = False
        Categori_EditButton_4.Visible = False
        Categori_Label_5.Visible = False
        Categori_ComboBox_5.Visible = False
        Categori_EditButton_5.Visible = False

        Categori_Label_1.Text = CP.Cat.Namn
        Categori_ComboBox_1.Items.Clear()
        For i = 0 To CP.Cat.SubCategoriesNrOf - 1
            Categori_ComboBox_1.Items.Add(CP.Cat.SubCategories(i).Namn)
        Next
        ' CP.Cat.SelectedItem must index an existing child, since the next test reads
        ' SubCategories with the same value; the root therefore needs at least one child, or this
        ' assignment on an empty combo throws.
        Categori_ComboBox_1.SelectedIndex = CP.Cat.SelectedItem
        If CP.Cat.SubCategories(CP.Cat.SelectedItem).SubCategoriesNrOf > 0 Then
            Categori_Label_2.Visible = True
            Categori_ComboBox_2.Visible = True
            Categori_EditButton_2.Visible = True

            Categori_Label_2.Text = CP.Cat.SubCategories(CP.Cat.SelectedItem).Namn
            Categori_ComboBox_2.Items.Clear()
            For j = 0 To CP.Cat.SubCategories(CP.Cat.SelectedItem).SubCategoriesNrOf - 1
                Categori_ComboBox_2.Items.Add(CP.Cat.SubCategories(CP.Cat.SelectedItem).SubCategories(j).Namn)
            Next
            Categori_ComboBox_2.SelectedIndex = CP.Cat.SubCategories(CP.Cat.SelectedItem).SelectedItem
            ' Chooses how much space to reserve: a third level under the chosen second-level entry
            ' reserves room for three rows, a second level alone for two. With
            ' Categori_Label_1.Top at 10, a third level gives LabelTop 140 and a list 292 high
            ' starting at 156, ending at 448.
            If CP.Cat.SubCategories(CP.Cat.SelectedItem).SubCategories(CP.Cat.SubCategories(CP.Cat.SelectedItem).SelectedItem).SubCategoriesNrOf > 0 Then
                LabelTop = Categori_Label_1.Top + 120 + 10
                ListHeight = 595 - 303
            Else
                LabelTop = Categori_Label_1.Top + 80 + 10
                ListHeight = 595 - 263
            End If
        Else
            ' No second level: the list starts 50 below the first label and gets the full 372
            ' height.
            LabelTop = Categori_Label_1.Top + 50
            ListHeight = 595 - 223
        End If
        FilelistLabel.Top = LabelTop
        FileList_ListBox.Top = FilelistLabel.Top + 16
        FileList_ListBox.Height = ListHeight

    End Sub

    Private Sub Ok_Button_Click(sender As Object, e As EventArgs) Handles Ok_Button.Click

        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

    Private Sub Categori_EditButton_1_Click(sender As Object, e As EventArgs) Handles Categori_EditButton_1.Click
        ViewEditCat(1)
    End Sub
    Private Sub Categori_EditButton_2_Click(sender As Object, e As EventArgs) Handles Categori_EditButton_2.Click
        ViewEditCat(2)
    End Sub
    Private Sub Categori_EditButton_3_Click(sender As Object, e As EventArgs) Handles Categori_EditButton_3.Click
        ViewEditCat(3)
    End Sub
    Private Sub Categori_EditButton_4_Click(sender As Object, e As EventArgs) Handles Categori_EditButton_4.Click
        ViewEditCat(4)
    End Sub
    Private Sub Categori_EditButton_5_Click(sender As Object, e As EventArgs) Handles Categori_EditButton_5.Click
        ViewEditCat(5)
    End Sub

    ''' <summary>
    ''' Number of the level, 1 to 5, currently open in the category panel; read by EditIndex, the
    ''' panel caption and the OK handler.
    ''' </summary>
    Dim NrToEdit As Integer
    ''' <summary>
    ''' Path key for each entry of the Same-as combo, filled by Set_SameAS and grown by StoreSameAs
    ''' past its initial 1026 slots.
    ''' </summary>
    Dim SameAs(1025) As String
    ''' <summary>
    ''' Index of the node edited at each level, stored by ViewEditCat at position Nr - 1; 0 means
    ''' the index comes from the combo boxes instead.
    ''' </summary>
    Dim MemOfEdit(6) As Integer
    Dim ShowUnit(3, 20) As Boolean

    ''' <summary>
    ''' Opens the category panel for level Nr. With Source 0 the node comes from the current combo
    ''' selections; with a nonzero Source it names the child index directly, and for level 3 the
    ''' parent index is the Source given to an earlier ViewEditCat(2, ...) call, read from
    ''' MemOfEdit(1). Because 0 means "use the combo", an explicit Source can only reach child
    ''' indexes of 1 or more.
    ''' </summary>
    Public Sub ViewEditCat(Nr As Integer, Optional Source As Integer = 0)
        NrToEdit = Nr
        ' Stored first because EditIndex, called further down to pick the name, checks this slot
        ' to decide between the combos and MemOfEdit.
        MemOfEdit(Nr - 1) = Source

        Categori_Panel_1_CategoriTypeComboBox.Items.Clear()
        Categori_Panel_1_CategoriTypeComboBox.Items.Add(L.UText(Me.Name, "File library"))
        Categori_Panel_1_CategoriTypeComboBox.Items.Add(L.UText(Me.Name, "Type of project"))

        ' Levels 4 and 5 take the root's type, the same as level 1.
        Select Case Nr
            Case 1 : Categori_Panel_1_CategoriTypeComboBox.SelectedIndex = CP.Cat.CategoriType
            Case 2
                If Source = 0 Then
                    Categori_Panel_1_CategoriTypeComboBox.SelectedIndex = CP.Cat.SubCategories(Categori_ComboBox_1.SelectedIndex).CategoriType
                Else
                    Categori_Panel_1_CategoriTypeComboBox.SelectedIndex = CP.Cat.SubCategories(Source).CategoriType
                End If
            Case 3
                If Source = 0 Then
                    Categori_Panel_1_CategoriTypeComboBox.SelectedIndex = CP.Cat.SubCategories(Categori_ComboBox_1.SelectedIndex).SubCategories(Categori_ComboBox_2.SelectedIndex).CategoriType
                Else
                    Categori_Panel_1_CategoriTypeComboBox.SelectedIndex = CP.Cat.SubCategories(MemOfEdit(1)).SubCategories(Source).CategoriType
                End If
            Case 4 : Categori_Panel_1_CategoriTypeComboBox.SelectedIndex = CP.Cat.CategoriType
            Case 5 : Categori_Panel_1_CategoriTypeComboBox.SelectedIndex = CP.Cat.CategoriType
        End Select
        ' Refreshes the caption now because the name assignment below raises TextChanged only when
        ' the text actually differs, and the caption must still show the new level number.
        Categori_Panel_1_NameTextBox_TextChanged()

        ' Centres the panel in the client area; / yields a Double that is rounded to Integer on
        ' assignment. A 600-wide client and a 300-wide panel give Left 150.
        Categori_Panel_1.Left = (Me.ClientSize.Width - Categori_Panel_1.Width) / 2
        Categori_Panel_1.Top = (Me.ClientSize.Height - Categori_Panel_1.Height) / 2

        Number_of_Categories_ComboBox.Items.Clear()
        Number_of_Categories_ComboBox.Items.Add("1")
        Number_of_Categories_ComboBox.Items.Add("2")
        Number_of_Categories_ComboBox.Items.Add("3")
        Number_of_Categories_ComboBox.Items.Add("4")
        Number_of_Categories_ComboBox.Items.Add("5")
        ' CP.Number_of_Categories must be 1 to 5 to map onto the five entries; the OK handler
        ' converts back with + 1.
        Number_of_Categories_ComboBox.SelectedIndex = CP.Number_of_Categories - 1
        ' Picks the node through EditIndex, so the combo selections or the stored Source indexes
        ' are used the same way as in the OK handler. Levels 1, 4 and 5 all edit the root name.
        Select Case Nr
            Case 2 : Categori_Panel_1_NameTextBox.Text = CP.Cat.SubCategories(EditIndex(1)).Namn
            Case 3 : Categori_Panel_1_NameTextBox.Text = CP.Cat.SubCategories(EditIndex(1)).SubCategories(EditIndex(2)).Namn
            Case Else : Categori_Panel_1_NameTextBox.Text = CP.Cat.Namn
        End Select
        ' HideRest goes to the front first and the panel after it, so the panel ends up above the
        ' cover and the rest of the form is blocked until the panel closes.
        HideRest.BringToFront()
        HideRest.Visible = True
        Categori_Panel_1.BringToFront()
        Categori_Panel_1.Visible = True
    End Sub

    ''' <summary>
    ''' Writes the panel back: the category count, then the edited name to the node chosen by
    ''' EditIndex, which must still point at the node shown when the panel opened. RedrawForm then
    ''' shows the new name in the labels and combos.
    ''' </summary>
    Private Sub Ok_Categori_Panel_Button_Click(sender As Object, e As EventArgs) Handles Ok_Categori_Panel_Button.Click
        CP.Number_of_Categories = Number_of_Categories_ComboBox.SelectedIndex + 1
        Select Case NrToEdit
            Case 2 : CP.Cat.SubCategories(EditIndex(1)).Namn = Categori_Panel_1_NameTextBox.Text
            Case 3 : CP.Cat.SubCategories(EditIndex(1)).SubCategories(EditIndex(2)).Namn = Categori_Panel_1_NameTextBox.Text
            Case Else : CP.Cat.Namn = Categori_Panel_1_NameTextBox.Text
        End Select
        HideRest.Visible = False
        Categori_Panel_1.Visible = False
        RedrawForm()
    End Sub

    ''' <summary>
    ''' Returns the child index at Level 1 or 2 of the node being edited. When the current level was
    ''' opened with Source 0 the combos decide; otherwise MemOfEdit(Level) is used, which holds the
    ''' Source given for level Level + 1. After ViewEditCat(2, 3) and ViewEditCat(3, 5),
    ''' EditIndex(1) is 3 and EditIndex(2) is 5.
    ''' </summary>
    Private Function EditIndex(Level As Integer) As Integer
        If MemOfEdit(NrToEdit - 1) = 0 Then
            If Level = 1 Then Return Categori_ComboBox_1.SelectedIndex
            Return Categori_ComboBox_2.SelectedIndex
        End If
        Return MemOfEdit(Level)
    End Function

    ''' <summary>
    ''' Closes the panel without writing anything, so CP keeps its previous count and names.
    ''' </summary>
    Private Sub Cancel_Categori_Panel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Categori_Panel_Button.Click
        HideRest.Visible = False
        Categori_Panel_1.Visible = False
    End Sub

    Private Sub Categori_Panel_1_NameTextBox_TextChanged(sender As Object, e As EventArgs) Handles Categori_Panel_1_NameTextBox.TextChanged
        Categori_Panel_1_NameTextBox_TextChanged()
    End Sub

    ''' <summary>
    ''' Builds the caption from the L.UText text, the level number and the current name in brackets;
    ''' level 2 with the name Tools gives that text followed by " 2 (Tools)".
    ''' </summary>
    Private Sub Categori_Panel_1_NameTextBox_TextChanged()
        Categori_Panel_1_Label.Text = L.UText(Me.Name, "edit level") & " " & NrToEdit & " (" & Categori_Panel_1_NameTextBox.Text & ")"
    End Sub

    ''' <summary>
    ''' Lists the working directory: every file with ShowAllfiles checked, otherwise only names
    ''' matching *.tcp. The root name CP.Cat.Namn is overwritten with the directory path and serves
    ''' as the folder for the pattern. Dir with a pattern returns the first match and each
    ''' parameterless Dir() the next one, with an empty string at the end, so the pattern call has
    ''' to come before the loop.
    ''' </summary>
    Private Sub Reload_Button_Click(sender As Object, e As EventArgs) Handles Reload_Button.Click
        Dim FileFound As Boolean = False

        FileList_ListBox.Items.Clear()
        CP.Cat.Namn = System.IO.Directory.GetCurrentDirectory
        Dim File As String
        If ShowAllfiles_CheckBox.Checked Then
            ' vbArchive makes Dir return files with the archive attribute in addition to normal
            ' files.
            File = Dir(CP.Cat.Namn & "\" & "*.*", vbArchive)
        Else
            File = Dir(CP.Cat.Namn & "\" & "*.tcp", vbArchive)
        End If
        Do While File <> ""
            If File <> "." And File <> "." Then
                Dim ReadName As String = File
                ' Index 0 shows the file name; index 1 shows the <Project> value read from the
                ' file, falling back to the file name when the reader returns "Not found".
                Select Case Type_Of_View_ComboBox.SelectedIndex
                    Case 0 : ReadName = File
                    Case 1
                        ReadName = GetInfoFromProjectFile_Tag(CP.Cat.Namn & "\" & File, "<Project>")
                        If ReadName = "Not found" Then
                            ReadName = File
                        End If
                End Select
                FileList_ListBox.Items.Add(ReadName)
                FileFound = True
            End If
            File = Dir()
        Loop
        ' An empty folder still gets one placeholder row, and that row is an ordinary list item
        ' like the file rows.
        If FileFound = False Then
            FileList_ListBox.Items.Add(L.UText(Me.Name, "No file found"))
        End If

    End Sub

    ''' <summary>
    ''' Stores the chosen view so Load restores it next time, then rebuilds the list in the new
    ''' mode.
    ''' </summary>
    Private Sub Type_Of_View_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Type_Of_View_ComboBox.SelectedIndexChanged
        CP.Type_Of_View_Files = Type_Of_View_ComboBox.SelectedIndex
        Reload_Button_Click(sender, e)
    End Sub

    Private Sub Categori_Panel_1_CategoriTypeComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Categori_Panel_1_CategoriTypeComboBox.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Rebuilds the Same-as list whenever the box is ticked or cleared; the checked state itself is
    ''' not tested.
    ''' </summary>
    Private Sub Categori_Panel_1_SameAs_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Categori_Panel_1_SameAs_CheckBox.CheckedChanged
        Set_SameAS()
    End Sub

    ''' <summary>
    ''' Stores Key at index k, first growing the array to bound 2*k when k is past the end; ReDim
    ''' Preserve keeps the existing keys. With the initial bound 1025, k = 1026 grows the bound to
    ''' 2052.
    ''' </summary>
    Private Sub StoreSameAs(k As Integer, Key As String)
        If k > UBound(SameAs) Then ReDim Preserve SameAs(2 * k)
        SameAs(k) = Key
    End Sub


    ''' <summary>
    ''' Flattens the tree, up to five levels deep, into the combo items. SameAs(k) holds the path
    ''' key of item k, for example "2-0-1" for child 1 of child 0 of root choice 2. The array grows
    ''' when more keys are needed. Entries below the root show only the parent's name and their own.
    ''' </summary>
    Public Sub Set_SameAS()
        ' k counts the combo items added so far, so SameAs(k) lines up with item k of the combo;
        ' entries go in depth first, each parent before its children. Keys past the last k written
        ' keep values from an earlier build, so only indexes below the item count are meaningful.
        Dim k As Integer = 0
        Categori_Panel_1_SameAs_ComboBox.Items.Clear()
        For i = 0 To CP.Cat.SubCategoriesNrOf - 1
            Categori_Panel_1_SameAs_ComboBox.Items.Add(CP.Cat.SubCategories(i).Namn)
            StoreSameAs(k, CStr(i))
            k += 1
            If CP.Cat.SubCategories(i).SubCategoriesNrOf > 0 Then
                For j = 0 To CP.Cat.SubCategories(i).SubCategoriesNrOf - 1
                    Categori_Panel_1_SameAs_ComboBox.Items.Add(CP.Cat.SubCategories(i).Namn & " - " & CP.Cat.SubCategories(i).SubCategories(j).Namn)
                    StoreSameAs(k, i & "-" & j)
                    k += 1
                    If CP.Cat.SubCategories(i).SubCategories(j).SubCategoriesNrOf > 0 Then
                        For h = 0 To CP.Cat.SubCategories(i).SubCategories(j).SubCategoriesNrOf - 1
                            Categori_Panel_1_SameAs_ComboBox.Items.Add(CP.Cat.SubCategories(i).SubCategories(j).Namn & " - " & CP.Cat.SubCategories(i).SubCategories(j).SubCategories(h).Namn)
                            StoreSameAs(k, i & "-" & j & "-" & h)
                            k += 1
                            If CP.Cat.SubCategories(i).SubCategories(j).SubCategories(h).SubCategoriesNrOf > 0 Then
                                For l As Integer = 0 To CP.Cat.SubCategories(i).SubCategories(j).SubCategories(h).SubCategoriesNrOf - 1
                                    Categori_Panel_1_SameAs_ComboBox.Items.Add(CP.Cat.SubCategories(i).SubCategories(j).SubCategories(h).Namn & " - " & CP.Cat.SubCategories(i).SubCategories(j).SubCategories(h).SubCategories(l).Namn)
                                    StoreSameAs(k, i & "-" & j & "-" & h & "-" & l)
                                    k += 1
                                    If CP.Cat.SubCategories(i).SubCategories(j).SubCategories(h).SubCategories(l).SubCategoriesNrOf > 0 Then
                                        For m = 0 To CP.Cat.SubCategories(i).SubCategories(j).SubCategories(h).SubCategories(l).SubCategoriesNrOf - 1
                                            Categori_Panel_1_SameAs_ComboBox.Items.Add(CP.Cat.SubCategories(i).SubCategories(j).SubCategories(h).SubCategories(l).Namn & " - " & CP.Cat.SubCategories(i).SubCategories(j).SubCategories(h).SubCategories(l).SubCategories(m).Namn)
                                            StoreSameAs(k, i & "-" & j & "-" & h & "-" & l & "-" & m)
                                            k += 1
                                        Next
                                    End If
                                Next
                            End If
                        Next
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Order(level, position) is the WizardMemory slot holding the file area for the row now at
    ''' that list position, and WizardMemory(level, slot) holds the area text; only levels 0 to 2
    ''' are used. Moving a row swaps Order entries, so an area stays with its name without the
    ''' strings being moved.
    ''' </summary>
    Dim Order(3, 1025) As Integer
    Dim WizardMemory(3, 1025) As String

    ''' <summary>
    ''' Opens the wizard with the three lists copied from CP.OptionValue. Order is reset to identity
    ''' first, so right after loading, row X's area sits in slot X. BaseAdress_Set runs after the
    ''' lists are filled because, with UniqAdress_RadioButton0 checked, it replaces the loaded areas
    ''' with paths built from the names.
    ''' </summary>
    Private Sub Wizard_Button_Click(sender As Object, e As EventArgs) Handles Wizard_Button.Click
        Dim X As Integer
        BaseAdress_TextBox.Text = CP.OptionValue_BaseAdress
        For i = 0 To 2
            For j = 0 To 1024
                Order(i, j) = j
            Next
        Next

        Wizard_Panel.Left = (Me.ClientSize.Width - Wizard_Panel.Width) / 2
        Wizard_Panel.Top = (Me.ClientSize.Height - Wizard_Panel.Height) / 2

        Name_TextBox1.Text = CP.OptionValue_LevelName(0)
        Wizard_ListBox1.Items.Clear()
        For X = 0 To CP.OptionValue_NrOf(0) - 1
            Wizard_ListBox1.Items.Add(CP.OptionValue(0, X).Namn)
            WizardMemory(0, X) = CP.OptionValue(0, X).Filearea
        Next
        Wizard_ComboBox1.Items.Clear()
        Wizard_ComboBox1.Items.Add(L.UText(Me.Name, "Dropdown type"))
        Wizard_ComboBox1.Items.Add(L.UText(Me.Name, "List type"))
        ' CP.OptionValue_ListType must be 0 or 1 to select one of the two entries.
        Wizard_ComboBox1.SelectedIndex = CP.OptionValue_ListType(0)

        Name_TextBox2.Text = CP.OptionValue_LevelName(1)
        Wizard_ListBox2.Items.Clear()
        For X = 0 To CP.OptionValue_NrOf(1) - 1
            Wizard_ListBox2.Items.Add(CP.OptionValue(1, X).Namn)
            WizardMemory(1, X) = CP.OptionValue(1, X).Filearea
        Next
        Wizard_ComboBox2.Items.Clear()
        Wizard_ComboBox2.Items.Add(L.UText(Me.Name, "Dropdown type"))
        Wizard_ComboBox2.Items.Add(L.UText(Me.Name, "List type"))
        Wizard_ComboBox2.SelectedIndex = CP.OptionValue_ListType(1)

        Name_TextBox3.Text = CP.OptionValue_LevelName(2)
        Wizard_ListBox3.Items.Clear()
        For X = 0 To CP.OptionValue_NrOf(2) - 1
            Wizard_ListBox3.Items.Add(CP.OptionValue(2, X).Namn)
            WizardMemory(2, X) = CP.OptionValue(2, X).Filearea
        Next
        Wizard_ComboBox3.Items.Clear()
        Wizard_ComboBox3.Items.Add(L.UText(Me.Name, "Dropdown type"))
        Wizard_ComboBox3.Items.Add(L.UText(Me.Name, "List type"))
        Wizard_ComboBox3.SelectedIndex = CP.OptionValue_ListType(2)

        ' set_wizard_enableds runs after the lists are refilled, so the row buttons reflect lists
        ' that have no selection yet.
        BaseAdress_Set()
        set_wizard_enableds()
        HideRest.BringToFront()
        HideRest.Visible = True
        Wizard_Panel.BringToFront()
        Wizard_Panel.Visible = True
    End Sub

    ''' <summary>
    ''' Closing discards the edits: nothing is copied to CP, and the next opening reloads from CP.
    ''' </summary>
    Private Sub Wizard_CancelButton_Click(sender As Object, e As EventArgs) Handles Wizard_CancelButton.Click
        Wizard_Panel.Visible = False
        HideRest.Visible = False
    End Sub

    ''' <summary>
    ''' After a Yes, copies the three lists into CP.OptionValue, reading each area through Order so
    ''' it belongs to the row's current position, then rebuilds CP.Cat from them. The first list is
    ''' always enabled; the other two follow their check boxes. Answering No leaves the wizard open
    ''' and CP unchanged.
    ''' </summary>
    Private Sub Wizard_OKButton_Click(sender As Object, e As EventArgs) Handles Wizard_OKButton.Click
        Dim X As Integer

        X = MsgBox("Do you whant to change your structure in the program to this?", vbYesNo, "New structure")
        If X = vbYes Then
            CP.OptionValue_Use = True
            CP.OptionValue_Use_Level(0) = True
            CP.OptionValue_NrOf(0) = Wizard_ListBox1.Items.Count
            For i = 0 To Wizard_ListBox1.Items.Count - 1
                CP.OptionValue(0, i).Namn = Wizard_ListBox1.Items.Item(i)
                CP.OptionValue(0, i).Filearea = WizardMemory(0, Order(0, i))
            Next

            CP.OptionValue_Use_Level(1) = Wizard_Use_2_CheckBox.Checked
            CP.OptionValue_NrOf(1) = Wizard_ListBox2.Items.Count
            For j = 0 To Wizard_ListBox2.Items.Count - 1
                CP.OptionValue(1, j).Namn = Wizard_ListBox2.Items.Item(j)
                CP.OptionValue(1, j).Filearea = WizardMemory(1, Order(1, j))
            Next
            CP.OptionValue_Use_Level(2) = Wizard_Use_3_CheckBox.Checked
            CP.OptionValue_NrOf(2) = Wizard_ListBox3.Items.Count
            For k = 0 To Wizard_ListBox3.Items.Count - 1
                CP.OptionValue(2, k).Namn = Wizard_ListBox3.Items.Item(k)
                CP.OptionValue(2, k).Filearea = WizardMemory(2, Order(2, k))
            Next
            ' Every first-level node gets the same second list and every second-level node the
            ' same third list; 3, 2 and 4 rows give 3 first-level nodes, 6 second-level nodes and
            ' 24 at the third level. A disabled level sets the child count above it to 0, so older
            ' deeper nodes are no longer counted.
            CP.Cat.SubCategoriesNrOf = CP.OptionValue_NrOf(0)
            For i = 0 To CP.OptionValue_NrOf(0) - 1
                CP.Cat.SubCategories(i).Namn = CP.OptionValue(0, i).Namn
                CP.Cat.SubCategories(i).Filearea = CP.OptionValue(0, i).Filearea
                If CP.OptionValue_Use_Level(1) = True Then
                    CP.Cat.SubCategories(i).SubCategoriesNrOf = CP.OptionValue_NrOf(1)
                    For j = 0 To CP.OptionValue_NrOf(1) - 1
                        CP.Cat.SubCategories(i).SubCategories(j).Namn = CP.OptionValue(1, j).Namn
                        CP.Cat.SubCategories(i).SubCategories(j).Filearea = CP.OptionValue(1, j).Filearea
                        If CP.OptionValue_Use_Level(2) = True Then
                            CP.Cat.SubCategories(i).SubCategories(j).SubCategoriesNrOf = CP.OptionValue_NrOf(2)
                            For k = 0 To CP.OptionValue_NrOf(2) - 1
                                CP.Cat.SubCategories(i).SubCategories(j).SubCategories(k).Namn = CP.OptionValue(2, k).Namn
                                CP.Cat.SubCategories(i).SubCategories(j).SubCategories(k).Filearea = CP.OptionValue(2, k).Filearea
                            Next
                        Else
                            CP.Cat.SubCategories(i).SubCategories(j).SubCategoriesNrOf = 0
                        End If
                    Next
                Else
                    CP.Cat.SubCategories(i).SubCategoriesNrOf = 0
                End If
            Next
            RedrawForm()
            Wizard_Panel.Visible = False
            HideRest.Visible = False
        End If
    End Sub

    Private Sub Wizard_ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Wizard_ListBox1.SelectedIndexChanged
        set_wizard_enableds()
    End Sub

    Private Sub Wizard_ListBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Wizard_ListBox2.SelectedIndexChanged
        set_wizard_enableds()
    End Sub

    Private Sub Wizard_ListBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Wizard_ListBox3.SelectedIndexChanged
        set_wizard_enableds()
    End Sub

    ''' <summary>
    ''' Keeps the wizard consistent: the second level must be on for the third to be, and the
    ''' address option falls back from 3 to 2 and from 2 to 1 when its level is off. The two
    ''' fallbacks run in that order, so with both levels off option 3 drops all the way to 1 in one
    ''' call. Clearing the third check box raises its CheckedChanged, which calls this method again;
    ''' the nested call finds the state already consistent.
    ''' </summary>
    Public Sub set_wizard_enableds()

        If Wizard_Use_2_CheckBox.Checked = False Then
            Wizard_Use_3_CheckBox.Checked = False
        End If
        If UniqAdress_RadioButton3.Checked = True And Wizard_Use_3_CheckBox.Checked = False Then
            UniqAdress_RadioButton2.Checked = True
        End If
        If UniqAdress_RadioButton2.Checked = True And Wizard_Use_2_CheckBox.Checked = False Then
            UniqAdress_RadioButton1.Checked = True
        End If

        Wizard_ListBox1.Visible = True
        ' Row buttons follow the selection: Delete and Edit need a selected row, Up needs one
        ' below the top and Down one above the bottom, and Add stays visible while the list has
        ' fewer than 255 rows.
        Wizard_Delete_1_Button.Visible = Wizard_ListBox1.SelectedIndex > -1
        Wizard_Add_1_Button.Visible = Wizard_ListBox1.Items.Count < 255
        Wizard_Edit_1_Button.Visible = Wizard_ListBox1.SelectedIndex > -1
        Wizard_Up_1_Button.Visible = Wizard_ListBox1.SelectedIndex > -1 And Wizard_ListBox1.SelectedIndex > 0
        Wizard_Down_1_Button.Visible = Wizard_ListBox1.SelectedIndex > -1 And Wizard_ListBox1.SelectedIndex < Wizard_ListBox1.Items.Count - 1

        ' Second-level controls show only while that level is in use, and its row buttons also
        ' require it.
        UniqAdress_RadioButton2.Visible = Wizard_Use_2_CheckBox.Checked
        Wizard_ListBox2.Visible = Wizard_Use_2_CheckBox.Checked
        Wizard_ComboBox2.Visible = Wizard_Use_2_CheckBox.Checked
        Name_TextBox2.Visible = Wizard_Use_2_CheckBox.Checked
        PictureBox2.Visible = Wizard_Use_2_CheckBox.Checked
        Wizard_Delete_2_Button.Visible = Wizard_ListBox2.SelectedIndex > -1 And Wizard_Use_2_CheckBox.Checked = True
        Wizard_Add_2_Button.Visible = Wizard_ListBox2.Items.Count < 255 And Wizard_Use_2_CheckBox.Checked = True
        Wizard_Edit_2_Button.Visible = Wizard_ListBox2.SelectedIndex > -1 And Wizard_Use_2_CheckBox.Checked = True
        Wizard_Up_2_Button.Visible = Wizard_ListBox2.SelectedIndex > -1 And Wizard_ListBox2.SelectedIndex > 0 And Wizard_Use_2_CheckBox.Checked = True
        Wizard_Down_2_Button.Visible = Wizard_ListBox2.SelectedIndex > -1 And Wizard_ListBox2.SelectedIndex < Wizard_ListBox2.Items.Count - 1 And Wizard_Use_2_CheckBox.Checked = True

        UniqAdress_RadioButton3.Visible = Wizard_Use_3_CheckBox.Checked
        Wizard_Label3.Visible = Wizard_Use_2_CheckBox.Checked
        Wizard_ListBox3.Visible = Wizard_Use_3_CheckBox.Checked
        Wizard_ComboBox3.Visible = Wizard_Use_3_CheckBox.Checked
        ' The third-level check box is shown only while the second level is on, matching the rule
        ' that the third level needs the second.
        Wizard_Use_3_CheckBox.Visible = Wizard_Use_2_CheckBox.Checked
        Name_TextBox3.Visible = Wizard_Use_3_CheckBox.Checked
        PictureBox3.Visible = Wizard_Use_3_CheckBox.Checked
        Wizard_Delete_3_Button.Visible = Wizard_ListBox3.SelectedIndex > -1 And Wizard_Use_3_CheckBox.Checked = True
        Wizard_Add_3_Button.Visible = Wizard_ListBox3.Items.Count < 255 And Wizard_Use_3_CheckBox.Checked = True
        Wizard_Edit_3_Button.Visible = Wizard_ListBox3.SelectedIndex > -1 And Wizard_Use_3_CheckBox.Checked = True
        Wizard_Up_3_Button.Visible = Wizard_ListBox3.SelectedIndex > -1 And Wizard_ListBox3.SelectedIndex > 0 And Wizard_Use_3_CheckBox.Checked = True
        Wizard_Down_3_Button.Visible = Wizard_ListBox3.SelectedIndex > -1 And Wizard_ListBox3.SelectedIndex < Wizard_ListBox3.Items.Count - 1 And Wizard_Use_3_CheckBox.Checked = True
    End Sub

    Private Sub Wizard_Use_2_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Wizard_Use_2_CheckBox.CheckedChanged
        set_wizard_enableds()

    End Sub
    Private Sub Wizard_Use_3_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Wizard_Use_3_CheckBox.CheckedChanged
        set_wizard_enableds()

    End Sub

    Private Sub Wizard_Up_1_Button_Click(sender As Object, e As EventArgs) Handles Wizard_Up_1_Button.Click
        Dim X As String = Wizard_ListBox1.SelectedItem
        Dim U As Integer = Wizard_ListBox1.SelectedIndex
        ' Moving row U up swaps the slots of both affected positions. From the identity order with
        ' U = 2, Order(0, 2) becomes 1 and Order(0, 1) becomes 2. The Up button is visible only
        ' when U > 0, so U - 1 is never negative.
        Dim T As Integer = Order(0, U)
        Order(0, U) = Order(0, U - 1)
        Order(0, U - 1) = T
        ' RemoveAt and the new SelectedIndex each raise SelectedIndexChanged, so
        ' set_wizard_enableds re-evaluates Up and Down for the row's new position.
        Wizard_ListBox1.Items.RemoveAt(U)
        Wizard_ListBox1.Items.Insert(U - 1, X)
        Wizard_ListBox1.SelectedIndex = U - 1
    End Sub

    ''' <summary>
    ''' Mirror of the Up handler: swaps Order at U and U + 1 so the area follows the row. The Down
    ''' button is visible only when U is below the last index, so U + 1 is always a valid row. From
    ''' identity with U = 0, Order(0, 0) becomes 1 and Order(0, 1) becomes 0.
    ''' </summary>
    Private Sub Wizard_Down_1_Button_Click(sender As Object, e As EventArgs) Handles Wizard_Down_1_Button.Click
        Dim X As String = Wizard_ListBox1.SelectedItem
        Dim U As Integer = Wizard_ListBox1.SelectedIndex
        Dim T As Integer = Order(0, U)
        Order(0, U) = Order(0, U + 1)
        Order(0, U + 1) = T
        Wizard_ListBox1.Items.RemoveAt(U)
        Wizard_ListBox1.Items.Insert(U + 1, X)
        Wizard_ListBox1.SelectedIndex = U + 1
    End Sub

    ''' <summary>
    ''' Edit mode reads the selected row, so a row of the first list must be selected for this to
    ''' open.
    ''' </summary>
    Private Sub Wizard_ListBox1_DoubleClick(sender As Object, e As EventArgs) Handles Wizard_ListBox1.DoubleClick
        SetEditPanel("Edit", 1)
    End Sub
    Private Sub Wizard_ListBox2_DoubleClick(sender As Object, e As EventArgs) Handles Wizard_ListBox2.DoubleClick
        SetEditPanel("Edit", 2)

    End Sub
    Private Sub Wizard_ListBox3_DoubleClick(sender As Object, e As EventArgs) Handles Wizard_ListBox3.DoubleClick
        SetEditPanel("Edit", 3)

    End Sub

    Private Sub Wizard_Edit_1_Button_Click(sender As Object, e As EventArgs) Handles Wizard_Edit_1_Button.Click
        SetEditPanel("Edit", 1)
    End Sub

    Private Sub Wizard_Edit_2_Button_Click(sender As Object, e As EventArgs) Handles Wizard_Edit_2_Button.Click
        SetEditPanel("Edit", 2)
    End Sub

    Private Sub Wizard_Edit_3_Button_Click(sender As Object, e As EventArgs) Handles Wizard_Edit_3_Button.Click
        SetEditPanel("Edit", 3)
    End Sub

    Private Sub Wizard_Add_1_Button_Click(sender As Object, e As EventArgs) Handles Wizard_Add_1_Button.Click
        SetEditPanel("Add", 1)

    End Sub
    Private Sub Wizard_Add_2_Button_Click(sender As Object, e As EventArgs) Handles Wizard_Add_2_Button.Click
        SetEditPanel("Add", 2)

    End Sub
    Private Sub Wizard_Add_3_Button_Click(sender As Object, e As EventArgs) Handles Wizard_Add_3_Button.Click
        SetEditPanel("Add", 3)

    End Sub

    ''' <summary>
    ''' Mode of the open edit dialog: MyModeS is "Edit" or "Add", MyModeI the list 1 to 3. Set by
    ''' SetEditPanel and read by GetEditPanel when OK is pressed.
    ''' </summary>
    Dim MyModeI As Integer
    Dim MyModeS As String

    ''' <summary>
    ''' Opens the edit dialog over the wizard, which is disabled rather than hidden while HideRest
    ''' stays visible behind the dialog. For Edit the name comes from the selected row and the area
    ''' from WizardMemory through Order, so that row must be selected; Add starts from the name New
    ''' and an empty area.
    ''' </summary>
    Public Sub SetEditPanel(Ms As String, Mi As Integer)
        MyModeS = Ms
        MyModeI = Mi
        Wizard_Panel.Enabled = False

        WizardEdit_Panel.Left = (Me.ClientSize.Width - WizardEdit_Panel.Width) / 2
        WizardEdit_Panel.Top = (Me.ClientSize.Height - WizardEdit_Panel.Height) / 2

        Select Case MyModeS
            Case "Edit"
                Select Case MyModeI
                    Case 1
                        WizardEdit_Panel_NameTextBox.Text = Wizard_ListBox1.Items(Wizard_ListBox1.SelectedIndex)
                        WizardEdit_Panel_AreaTextBox.Text = WizardMemory(0, Order(0, Wizard_ListBox1.SelectedIndex))
                    Case 2
                        WizardEdit_Panel_NameTextBox.Text = Wizard_ListBox2.Items(Wizard_ListBox2.SelectedIndex)
                        WizardEdit_Panel_AreaTextBox.Text = WizardMemory(1, Order(1, Wizard_ListBox2.SelectedIndex))
                    Case 3
                        WizardEdit_Panel_NameTextBox.Text = Wizard_ListBox3.Items(Wizard_ListBox3.SelectedIndex)
                        WizardEdit_Panel_AreaTextBox.Text = WizardMemory(2, Order(2, Wizard_ListBox3.SelectedIndex))
                End Select
            Case "Add"
                WizardEdit_Panel_NameTextBox.Text = "New"
                WizardEdit_Panel_AreaTextBox.Text = ""
        End Select

        ' The area box is editable only where the address option gives that list its own
        ' addresses: the first list under every option except RadioButton0, the second under
        ' options 2 and 3, the third under option 3. When a deeper list is in use the area is
        ' hidden, because those rows lead to the next list instead of to a file.
        Select Case MyModeI
            Case 1
                WizardEdit_Panel_AreaTextBox.Enabled = Not UniqAdress_RadioButton0.Checked
                If Wizard_Use_2_CheckBox.Checked = True Then
                    WizardEdit_Panel_AreaLabel.Text = L.UText(Me.Name, "This selection point to next category")
                    WizardEdit_Panel_AreaTextBox.Visible = False
                Else
                    WizardEdit_Panel_AreaLabel.Text = L.UText(Me.Name, "Where to find the file")
                    WizardEdit_Panel_AreaTextBox.Visible = True
                End If
            Case 2
                WizardEdit_Panel_AreaTextBox.Enabled = UniqAdress_RadioButton2.Checked Or UniqAdress_RadioButton3.Checked
                If Wizard_Use_3_CheckBox.Checked = True Then
                    WizardEdit_Panel_AreaLabel.Text = L.UText(Me.Name, "This selection point to next category")
                    WizardEdit_Panel_AreaTextBox.Visible = False
                Else
                    WizardEdit_Panel_AreaLabel.Text = L.UText(Me.Name, "Where to find the file")
                    WizardEdit_Panel_AreaTextBox.Visible = True
                End If
            Case 3
                WizardEdit_Panel_AreaTextBox.Enabled = UniqAdress_RadioButton3.Checked
                WizardEdit_Panel_AreaTextBox.Visible = True
                WizardEdit_Panel_AreaLabel.Text = L.UText(Me.Name, "Where to find the file")
        End Select
        HideRest.BringToFront()
        HideRest.Visible = True
        WizardEdit_Panel.BringToFront()
        WizardEdit_Panel.Visible = True
    End Sub

    Private Sub WizardEdit_Panel_OKButton_Click(sender As Object, e As EventArgs) Handles WizardEdit_Panel_OKButton.Click
        GetEditPanel()
    End Sub

    ''' <summary>
    ''' Applies the edit dialog to the list named by MyModeI. Add stores the area in the slot Order
    ''' maps to the new last position, then appends the name, so that position equals the row count
    ''' before the add; while positions at or past the count still hold their identity value, that
    ''' slot is one no existing row uses. Edit writes through Order at the selected row and replaces
    ''' that row's text.
    ''' </summary>
    Public Sub GetEditPanel()

        Select Case MyModeS
            Case "Add"
                Select Case MyModeI
                    Case 1
                        WizardMemory(0, Order(0, Wizard_ListBox1.Items.Count)) = WizardEdit_Panel_AreaTextBox.Text
                        Wizard_ListBox1.Items.Add(WizardEdit_Panel_NameTextBox.Text)
                    Case 2
                        WizardMemory(1, Order(1, Wizard_ListBox2.Items.Count)) = WizardEdit_Panel_AreaTextBox.Text
                        Wizard_ListBox2.Items.Add(WizardEdit_Panel_NameTextBox.Text)
                    Case 3
                        WizardMemory(2, Order(2, Wizard_ListBox3.Items.Count)) = WizardEdit_Panel_AreaTextBox.Text
                        Wizard_ListBox3.Items.Add(WizardEdit_Panel_NameTextBox.Text)
                End Select
            Case "Edit"
                Select Case MyModeI
                    Case 1
                        WizardMemory(0, Order(0, Wizard_ListBox1.SelectedIndex)) = WizardEdit_Panel_AreaTextBox.Text
                        Wizard_ListBox1.Items(Wizard_ListBox1.SelectedIndex) = WizardEdit_Panel_NameTextBox.Text
                    Case 2
                        WizardMemory(1, Order(1, Wizard_ListBox2.SelectedIndex)) = WizardEdit_Panel_AreaTextBox.Text
                        Wizard_ListBox2.Items(Wizard_ListBox2.SelectedIndex) = WizardEdit_Panel_NameTextBox.Text
                    Case 3
                        WizardMemory(2, Order(2, Wizard_ListBox3.SelectedIndex)) = WizardEdit_Panel_AreaTextBox.Text
                        Wizard_ListBox3.Items(Wizard_ListBox3.SelectedIndex) = WizardEdit_Panel_NameTextBox.Text
                End Select
        End Select
        ' The wizard is re-enabled and brought above HideRest, which stays visible because the
        ' wizard is still open.
        WizardEdit_Panel.Visible = False
        Wizard_Panel.Enabled = True
        Wizard_Panel.BringToFront()

    End Sub

    ''' <summary>
    ''' Leaves the list and WizardMemory untouched.
    ''' </summary>
    Private Sub WizardEdit_Panel_CancelButton_Click(sender As Object, e As EventArgs) Handles WizardEdit_Panel_CancelButton.Click
        WizardEdit_Panel.Visible = False
        Wizard_Panel.Enabled = True
        Wizard_Panel.BringToFront()
    End Sub

    ''' <summary>
    ''' Keeps HideRest over the whole form; it uses the outer form size, which is at least the
    ''' client area, so the cover reaches every edge.
    ''' </summary>
    Private Sub LibraryForm_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        HideRest.Top = 0
        HideRest.Left = 0
        HideRest.Width = Me.Width
        HideRest.Height = Me.Height
    End Sub

    Private Sub AutoFill_CheckBox_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Shows the base-address label and box only under UniqAdress_RadioButton0, the option under
    ''' which BaseAdress_Set builds the paths.
    ''' </summary>
    Private Sub UniqAdress_CheckBox_CheckedChanged(sender As Object, e As EventArgs)
        BaseAdress_Label.Visible = UniqAdress_RadioButton0.Checked
        BaseAdress_TextBox.Visible = UniqAdress_RadioButton0.Checked
    End Sub

    ''' <summary>
    ''' Every edit of the base address recomputes the derived paths at once.
    ''' </summary>
    Private Sub BaseAdress_TextBox_TextChanged(sender As Object, e As EventArgs) Handles BaseAdress_TextBox.TextChanged
        BaseAdress_Set()
    End Sub

    ''' <summary>
    ''' Only under UniqAdress_RadioButton0, builds file areas from the base address and row names:
    ''' first-list rows get base\name, second-list rows hang under the path of the row at position 0
    ''' of the first list, and third-list rows under the row at position 0 of the second list. With
    ''' base Lib, first list A and B, second list X and third list Y, this gives Lib\A, Lib\B,
    ''' Lib\A\X and Lib\A\X\Y. The lists are filled in order because each later list reads the
    ''' results of the one before.
    ''' </summary>
    Private Sub BaseAdress_Set()
        Dim i As Integer
        If UniqAdress_RadioButton0.Checked = True Then
            For i = 0 To Wizard_ListBox1.Items.Count - 1
                WizardMemory(0, Order(0, i)) = BaseAdress_TextBox.Text & "\" & Wizard_ListBox1.Items(i)
            Next
            For i = 0 To Wizard_ListBox2.Items.Count - 1
                WizardMemory(1, Order(1, i)) = WizardMemory(0, Order(0, 0)) & "\" & Wizard_ListBox2.Items(i)
            Next
            For i = 0 To Wizard_ListBox3.Items.Count - 1
                WizardMemory(2, Order(2, i)) = WizardMemory(1, Order(1, 0)) & "\" & Wizard_ListBox3.Items(i)
            Next
        End If
    End Sub


End Class
