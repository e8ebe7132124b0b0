' Designer-generated partial form holding price inputs for cooling, electricity and heat, each
' with its own sort label, plus a rent checkbox. The constructor builds the controls through
' InitializeComponent. Dispose releases the component container and then the base form. Public
' fields keep language, table-drawing and column-sorting state for other code to read.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Indata_Form
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally ensures MyBase.Dispose still runs if disposing the container throws.
        Try
            ' Components are released only on explicit disposal, and only if the container was
            ' created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents General_DemandRent_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Price_Cool_Sort_Label As System.Windows.Forms.Label
    Friend WithEvents Price_Cool_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Price_Cool_Label As System.Windows.Forms.Label
    Friend WithEvents Price_El_Sort_Label As System.Windows.Forms.Label
    Friend WithEvents Price_El_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Price_El_Label As System.Windows.Forms.Label
    Friend WithEvents Price_Heat_Sort_Label As System.Windows.Forms.Label
    Friend WithEvents Price_Heat_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Price_Heat_Label As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox

    Public FormLanguage As String = "" 'Ska inte behövas vart enstaka rutor ligger

    Public TableDrawingStatus As Boolean
    Public Multiplikator_Mode As Integer
    ''' <summary>
    ''' New Point starts at (0,0) until a location is assigned.
    ''' </summary>
    Public SettingLocation As New Point
    Public SortingColumn As Integer 'Sorteringskolumn
    Public SortingComplete As Boolean 'Sorteringsstatus
    ''' <summary>
    ''' Bound 25 gives 26 entries, so a column index used here must lie in 0 to 25.
    ''' </summary>
    Public ListDirection(25) As SortOrder 'Sorteringsriktning för tabell
End Class
