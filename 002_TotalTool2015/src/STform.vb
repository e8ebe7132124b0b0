Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class STform
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The Windows Forms designer maintains these control declarations, and hand edits here may be
    ''' overwritten when the form is next saved in the designer. Every Handles clause that names one
    ''' of these fields needs its WithEvents modifier; removing it breaks those handlers at compile
    ''' time.
    ''' </summary>
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents FileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents IndataToolStripMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' The unqualified Timer type resolves through the project's imports. Its Tick event does not
    ''' fire until Enabled is set to True or Start is called, and the same holds for PrintTimer and
    ''' TurnOfftimer.
    ''' </summary>
    Friend WithEvents DiagramTimer As Timer
    ''' <summary>
    ''' After ShowDialog, the FileName property is meaningful only when the dialog returns
    ''' DialogResult.OK. A cancelled dialog leaves it at its previous value.
    ''' </summary>
    Friend WithEvents OpenFileDialog As OpenFileDialog
    Friend WithEvents SaveFileDialog As SaveFileDialog
    ''' <summary>
    ''' PrintDocument raises PrintPage once per page and stops when a handler leaves e.HasMorePages
    ''' False. Any position carried from one page to the next has to live in fields, because handler
    ''' locals are lost between calls.
    ''' </summary>
    Friend WithEvents PrintDocument As Printing.PrintDocument
    Friend WithEvents PrintDialog As PrintDialog
    ''' <summary>
    ''' This type comes from the Microsoft.VisualBasic.PowerPacks assembly, so the form compiles
    ''' only while the project references that library.
    ''' </summary>
    Friend WithEvents PrintForm As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents PrintTimer As Timer
    Friend WithEvents PrintIndataToolStripMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' The chosen Color, and the Font of the FontDialog below, are only worth reading when
    ''' ShowDialog returns DialogResult.OK.
    ''' </summary>
    Friend WithEvents ColorDialog As ColorDialog
    Friend WithEvents FontDialog As FontDialog
    Friend WithEvents PropertyValueToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RentLines_Panel As Panel
    Friend WithEvents RentLines_Reset_Button As Button
    Friend WithEvents RentLines_CheckBox As CheckBox
    Friend WithEvents RentLines_LineType_Label As Label
    Friend WithEvents RentLines_LineType_ComboBox As ComboBox
    Friend WithEvents RentLines_LineType_PictureBox As PictureBox
    Friend WithEvents RentLines_Panel_Panel As Panel
    Friend WithEvents RentLines_Panel_Label As Label
    Friend WithEvents RentLines_Font_Label_Label As Label
    Friend WithEvents RentLines_ChangeFontColor_Button As Button
    Friend WithEvents RentLines_Font_Label As Label
    Friend WithEvents RentLines_ChangeFont_Button As Button
    Friend WithEvents RentLines_Draw_Button As Button
    Friend WithEvents RentLines_Cancel_Button As Button
    Friend WithEvents RentLines_Ok_Button As Button
    Friend WithEvents RentLines_Add_Button As Button
    Friend WithEvents RentLines_Delete_Button As Button
    Friend WithEvents RentLines_Label As Label
    Friend WithEvents RentLines_DataGridView As DataGridView
    Friend WithEvents Scale_Panel As Panel
    Friend WithEvents Scale_Cancel_Button As Button
    Friend WithEvents Scale_Ok_Button As Button
    Friend WithEvents Scale_Saving_Grid_2_TextBox As TextBox
    Friend WithEvents Scale_Saving_Grid_2_Label As Label
    Friend WithEvents Scale_Saving_Grid_1_TextBox As TextBox
    Friend WithEvents Scale_Saving_Grid_1_Label As Label
    Friend WithEvents Scale_Saving_Max_TextBox As TextBox
    Friend WithEvents Scale_Saving_Max_Label As Label
    Friend WithEvents Scale_Saving_Label As Label
    Friend WithEvents Scale_Saving_CheckBox As CheckBox
    Friend WithEvents Scale_Investment_Grid_2_TextBox As TextBox
    Friend WithEvents Scale_Investment_Grid_2_Label As Label
    Friend WithEvents Scale_Investment_Grid_1_TextBox As TextBox
    Friend WithEvents Scale_Investment_Grid_1_Label As Label
    Friend WithEvents Scale_Investment_Max_TextBox As TextBox
    Friend WithEvents Scale_Investment_Max_Label As Label
    Friend WithEvents Scale_Investment_Label As Label
    Friend WithEvents Scale_Investment_CheckBox As CheckBox
    Friend WithEvents Curve_Panel As Panel
    Friend WithEvents Curve_AllNonUniqe_Button As Button
    Friend WithEvents Curve_Uniqe_Label As Label
    Friend WithEvents Curve_Uniqe_Button As Button
    Friend WithEvents Curve_Uniqe_ComboBox As ComboBox
    Friend WithEvents Curve_Reset_Button As Button
    Friend WithEvents Curve_Linetype_Width_Label As Label
    Friend WithEvents Curve_Point_Width_Label As Label
    Friend WithEvents Curve_Point_Size_Label As Label
    Friend WithEvents Curve_Point_Width_TextBox As TextBox
    Friend WithEvents Curve_Point_Size_TextBox As TextBox
    Friend WithEvents Curve_Linetype_TextBox As TextBox
    Friend WithEvents Curve_Label As Label
    Friend WithEvents Curve_Rent_CheckBox As CheckBox
    ''' <summary>
    ''' RadioButtons that share a parent container clear each other when one is checked. The four
    ''' Snap buttons of each line act as one exclusive group only if they sit in the same container.
    ''' </summary>
    Friend WithEvents ExtraLine_2_Snap_4_RadioButton As RadioButton
    Friend WithEvents ExtraLine_2_Snap_3_RadioButton As RadioButton
    Friend WithEvents ExtraLine_2_Snap_2_RadioButton As RadioButton
    Friend WithEvents ExtraLine_2_Snap_1_RadioButton As RadioButton
    Friend WithEvents ExtraLine_2_Enable_CheckBox As CheckBox
    ''' <summary>
    ''' Panel2 keeps a generic designer name. Any Handles clause refers to the field by this exact
    ''' name, so renaming it means updating those clauses too.
    ''' </summary>
    Friend WithEvents Panel2 As Panel
    Friend WithEvents ExtraLine_1_Color_LabelL As Label
    ''' <summary>
    ''' Despite the ComboBox in its name, this field is typed Label, so ComboBox members such as
    ''' SelectedIndex are not available on it. ExtraLine_1_Linewith_TextBoxL is likewise a Label.
    ''' </summary>
    Friend WithEvents ExtraLine_1_Linetype_ComboBoxL As Label
    Friend WithEvents ExtraLine_1_Linewith_TextBox As TextBox
    Friend WithEvents ExtraLine_1_Linewith_TextBoxL As Label
    Friend WithEvents ExtraLine_1_Value_TextBox As TextBox
    Friend WithEvents ExtraLine_1_Value_Label As Label
    Friend WithEvents ExtraLine_1_Investment_CheckBox As CheckBox
    Friend WithEvents ExtraLine_1_Saving_CheckBox As CheckBox
    Friend WithEvents ExtraLine_1_Snap_4_RadioButton As RadioButton
    Friend WithEvents ExtraLine_1_Snap_3_RadioButton As RadioButton
    Friend WithEvents ExtraLine_1_Snap_2_RadioButton As RadioButton
    Friend WithEvents ExtraLine_1_Snap_1_RadioButton As RadioButton
    Friend WithEvents ExtraLine_1_Enable_CheckBox As CheckBox
    Friend WithEvents ExtraLineToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ExtralineToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ExtraLine_2_Linetype_ComboBox As ComboBox
    Friend WithEvents ExtraLine_1_Linetype_ComboBox As ComboBox
    Friend WithEvents ExtraLine_2_Color_Label As Label
    Friend WithEvents ExtraLine_1_Color_Label As Label
    Friend WithEvents ExtraLine_2_FullLine_CheckBox As CheckBox
    Friend WithEvents ExtraLine_1_FullLine_CheckBox As CheckBox
    Friend WithEvents NewUpdate_Panel As Panel
    Friend WithEvents DownloadInfo_Label As Label
    Friend WithEvents Update_Button As Button
    Friend WithEvents LatestVersionText As Label
    Friend WithEvents ThisVersionText As Label
    ''' <summary>
    ''' Label5 is another field with a generic designer name. It is a Label and raises only Label
    ''' events.
    ''' </summary>
    Friend WithEvents Label5 As Label
    Friend WithEvents UpdateLater_Button As Button
    Friend WithEvents ExtraLine_2_Value_ComboBox As ComboBox
    Friend WithEvents ExtraLine_1_Value_ComboBox As ComboBox
    Friend WithEvents UpdateToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TurnOfftimer As Timer
    Friend WithEvents UpdatingPanel As Panel
    Friend WithEvents Updating_ProgressBar As ProgressBar
    Friend WithEvents UpdatingLabel As Label
    Friend WithEvents DownloadCancel_Button As Button
    Friend WithEvents JALTABEX_Panel As Panel
    Friend WithEvents JALTABEX_Label As Label
    Friend WithEvents HelpText As Panel
    Friend WithEvents Helptext_Label As Label
    Friend WithEvents DY_Label As Label
    Friend WithEvents DY_TextBox As TextBox
    Friend WithEvents DX_TextBox As TextBox
    Friend WithEvents DX_Label As Label
    Friend WithEvents DX_desc As Label
    Friend WithEvents ResetTextpositionsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TextInAlineDist_CheckBox As CheckBox
    Friend WithEvents TextInAlineDist_Label As Label
    Friend WithEvents TextInAlineDist_TextBox As TextBox
    Friend WithEvents CurveToTexLine_CheckBox As CheckBox
    Friend WithEvents ExtraLineHead_Label As Label
    Friend WithEvents ResetInifileToolStripMenuItem As ToolStripMenuItem

    ''' <summary>
    ''' These Public fields can be read and written by any code holding a reference to the form.
    ''' Each Integer starts at 0 and the Boolean starts at False when the form is constructed.
    ''' </summary>
    Public Delete_measure_value As Integer
    ''' <summary>
    ''' The default of 0 is also the first index of any zero-based collection, so before assignment
    ''' this value reads as a valid row rather than as an unset one.
    ''' </summary>
    Public ActualRowToEdit As Integer
    Public TableDrawingStatus As Boolean
    Public Multiplikator_Mode As Integer
    ''' <summary>
    ''' Until assigned, this is Point.Empty, with X and Y both zero, which cannot be told apart from
    ''' a real position at the form's origin.
    ''' </summary>
    Public SettingLocation As Point
    ''' <summary>
    ''' SortingColumn starts at 0 and SortingComplete starts at False. A column index of 0 looks the
    ''' same whether it was chosen or never set.
    ''' </summary>
    Public SortingColumn As Integer
    Public SortingComplete As Boolean

    'Fonts
    Private RentFont_Temp As Font
    ''' <summary>
    ''' The Color fields in this block, including BackgroundColor, hold Color.Empty until assigned.
    ''' Its ARGB value is zero, so anything drawn with it comes out fully transparent instead of
    ''' failing. The Font fields are Nothing until assigned, and passing Nothing to
    ''' Graphics.DrawString throws ArgumentNullException.
    ''' </summary>
    Private RentFontColor_Temp As Color
    ''' <summary>
    ''' Each Font and Color pair in this block is declared separately, so each font and its color
    ''' are set independently of one another.
    ''' </summary>
    Private Header_Font_Temp As Font
    Private Header_FontColor_Temp As Color
    Private Scale_Saving_Font_Temp As Font
    Private Scale_Saving_FontColor_Temp As Color
    Private Scale_Investment_Font_Temp As Font
    Private Scale_Investment_FontColor_Temp As Color
    Private Curve_Font_Temp As Font
    Private Curve_FontColor_Temp As Color
    Private Curve_PointColor_Temp As Color
    Private Curve_PointLineColor_Temp As Color
    Private Curve_LineColor_Temp As Color
    Private BackgroundColor As Color
    ''' <summary>
    ''' The index starts at 0, which is a legal index, so nothing marks it as unset until code
    ''' assigns it.
    ''' </summary>
    Private CurvCorrection_Temp_ActIndex As Integer

    ''' <summary>
    ''' Both fields are declared As Object, so member calls on them are late-bound. That compiles
    ''' only while Option Strict is Off, and a member the runtime object lacks then fails at run
    ''' time instead of at compile time. Both start as Nothing.
    ''' </summary>
    Private StoreingObject_Investment As Object
    Private StoreingObject_Saving As Object

    ''' <summary>
    ''' These Single pairs start at 0.0 and, as class-level fields, keep their values from one event
    ''' call to the next. A value read before any assignment is therefore 0.0, not a real mouse or
    ''' reference position.
    ''' </summary>
    Private Mouse_X As Single
    Private Mouse_Y As Single
    Private Ref_X As Single
    Private Ref_Y As Single
    ''' <summary>
    ''' These are class-level fields, not locals, so they keep their values between event calls.
    ''' They must be reset before a new run reads them, or a later run starts from the previous
    ''' run's values.
    ''' </summary>
    Private TBL_StartPage As Integer
    Private TBL_StartBlock As Integer
    ''' <summary>
    ''' Like TBL_StartPage and TBL_StartBlock, this field starts at 0 when the form is constructed.
    ''' </summary>
    Private TBL_StartRow As Integer

End Class
