<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EconomyData
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PowerPrice_WaterLimit_23_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PowerPrice_2_Label As System.Windows.Forms.Label
    Friend WithEvents PowerPrice_CoolLimit_23_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PowerPrice_ElLimit_23_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PowerPrice_HeatLimit_23_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PowerPrice_Water_2_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PowerPrice_Cool_2_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PowerPrice_El_2_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PowerPrice_Heat_2_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PowerPrice_3_Label As System.Windows.Forms.Label
    Friend WithEvents PowerPrice_Water_3_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PowerPrice_Cool_3_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PowerPrice_El_3_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PowerPrice_Heat_3_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The order of these declarations has no effect on grouping or tab order. Both come from the
    ''' parent container and the TabIndex values set in InitializeComponent.
    ''' </summary>
    Friend WithEvents PowerpriceSystem_3_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents PowerpriceSystem_2_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents PowerpriceSystem_1_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents PowerpriceSystem_5_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents PowerpriceSystem_4_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GrowingCoef_Label_2 As System.Windows.Forms.Label
    Friend WithEvents Required_rate_of_return_Label_2 As System.Windows.Forms.Label
    Friend WithEvents Net_Capitalization_Factor_Label_2 As System.Windows.Forms.Label
    Friend WithEvents Rental_increase_Heat_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Rental_increase_El_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Rental_increase_Cool_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Rental_increase_Water_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Rental_increase As System.Windows.Forms.Label
    Friend WithEvents Rental_increase_Cost_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label

    'Power price Heat
    Public PowerPrice_Heat_1 As Double
    ''' <summary>
    ''' These are plain public Double fields with no link to the text boxes in the code shown. Each
    ''' one is 0 until something assigns it, so a caller that reads them first gets a zero price or
    ''' limit.
    ''' </summary>
    Public PowerPrice_Heat_2 As Double
    Public PowerPrice_Heat_3 As Double
    ''' <summary>
    ''' The two limits for each medium are stored separately from the three prices. Anything that
    ''' fills or reads one set has to handle the other set for the same medium as well.
    ''' </summary>
    Public PowerPriceLimit_Heat_12 As Double
    Public PowerPriceLimit_Heat_23 As Double

    'Power price El
    Public PowerPrice_El_1 As Double
    Public PowerPrice_El_2 As Double
    Public PowerPrice_El_3 As Double
    Public PowerPriceLimit_El_12 As Double
    Public PowerPriceLimit_El_23 As Double

    'Power price Cool
    Public PowerPrice_Cool_1 As Double
    Public PowerPrice_Cool_2 As Double
    Public PowerPrice_Cool_3 As Double
    Public PowerPriceLimit_Cool_12 As Double
    Public PowerPriceLimit_Cool_23 As Double

    'Power price Water
    Public PowerPrice_Water_1 As Double
    Public PowerPrice_Water_2 As Double
    Public PowerPrice_Water_3 As Double
    Public PowerPriceLimit_Water_12 As Double
    Public PowerPriceLimit_Water_23 As Double

    ''' <summary>
    ''' This starts as a String, not Nothing, so it can be read before any caller sets it.
    ''' </summary>
    Public FormLanguage As String = ""

    ''' <summary>
    ''' InitializeComponent creates every WithEvents control below. Until it returns they are
    ''' Nothing, so code that reads or writes the text boxes or radio buttons must come after this
    ''' call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Form releases its window handle and child controls even
        ' if disposing the component container throws.
        Try
            ' disposing is False when called from the finalizer, and then other managed objects
            ' must not be touched. The Nothing check covers a form whose designer never added a
            ' component that needed the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This must run last and for both values of disposing, because the base class frees
            ' the native handle and disposes the controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
