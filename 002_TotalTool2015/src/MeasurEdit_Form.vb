' Declares the controls and public state of a Windows Forms dialog whose layout is built by
' InitializeComponent from the constructor. The dialog holds labels and text boxes for a name and
' several cost values, OK and Cancel buttons, three check boxes and six panels. Callers exchange
' data with it through public fields for the row to edit, a changed-data flag and a language
' string. Dispose releases the designer component container before handing off to the base form's
' disposal.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MeasurEdit_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first because every WithEvents control field below stays
    ''' Nothing until it is assigned there.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Form disposal run even if disposing the component container
        ' throws.
        Try
            ' The container is released only on an explicit Dispose call, when disposing is True,
            ' not during finalization, and is skipped when no designer components were created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents IndataMenu_Cost_Heat_ConsLabel As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents IndataMenu_Cost_Cool_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents IndataMenu_Cost_El_Int_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents IndataMenu_Cost_El_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents IndataMenu_Cost_Heat_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents IndataMenu_AuxLabel As System.Windows.Forms.Label
    Friend WithEvents IndataMenu_CoolLabel As System.Windows.Forms.Label
    Friend WithEvents IndataMenu_ElectricityLabel As System.Windows.Forms.Label
    Friend WithEvents IndataMenu_HeatLabel As System.Windows.Forms.Label
    Friend WithEvents IndataMenu_NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents IndataMenu_NameLabel As System.Windows.Forms.Label
    Friend WithEvents IndataMenu_Label As System.Windows.Forms.Label
    Friend WithEvents IndataMenu_CancelButton As System.Windows.Forms.Button
    Friend WithEvents IndataMenu_OkButton As System.Windows.Forms.Button
    Friend WithEvents Changedata_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Fixplace_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Fixplace_Label As System.Windows.Forms.Label
    Friend WithEvents Fixplace_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Enabled_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents YeasrLabel As System.Windows.Forms.Label

    ''' <summary>
    ''' Public and defaults to 0 when the caller never assigns it.
    ''' </summary>
    Public ActualRowToEdit As Integer
    ''' <summary>
    ''' Starts False for every new instance of the form.
    ''' </summary>
    Public TableDataAreChanged As Boolean = False

    ''' <summary>
    ''' Initialised to the literal "unset" rather than to an empty string.
    ''' </summary>
    Private ActFocus As String = "unset"
    Public FormLanguage As String = ""
End Class
