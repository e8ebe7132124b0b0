' Holds the form's shared state as public fields (sizes, headers, text-layout arrays, sort
' directions and flags), plus a print document and preview dialog, and sets up and disposes the
' form's designer components.
Imports System.Drawing.Printing

Partial Public Class STform
    Inherits Form

    Public SaveInifile As Boolean = True
    Public ActiveRow As Integer = 1
    Public Pause As Boolean = False

    Public Version_nr() As Integer = {3, 1, 2}
    Public Version_date As Date = CDate("2018-8-28")

    ''' <summary>
    ''' VB array bounds are upper bounds, so TextMeasures and TextMoving each hold 1001 entries,
    ''' indices 0 to 1000.
    ''' </summary>
    Public TextMeasures(1000) As Rectangle_Improved
    Public TextMoving_dxy(1, 1) As Double
    Public TextMoving(1000) As Boolean
    ''' <summary>
    ''' Starts at -1, one below the first index of TextMoving.
    ''' </summary>
    Public TextMoving_Tot As Integer = -1
    Public DownloadCancel As Boolean = False
    Public UpAndRunning As Boolean = False
    Public Show_Print_Copy As Boolean = True


    Public GeneralHeight As Integer = 2000
    Public GeneralWidth As Integer = 3000
    Public GeneralLineWidth As Integer = 1
    Public GeneralHeader(5) As String
    Public AdjustDataGrid_Break As Boolean = False
    Public FlagDataShowen As Boolean = True

    Public Temp As New BuildingTemp_Class
    Public Consumption_Before_Cost(5) As String
    Public Consumption_Before_Energy(5) As String
    Public Consumption_Before_Sort(3) As String
    Public ActFocus As String = "unset"
    Public TableDataAreChanged As Boolean = False

    Public FormLanguage As String = ""
    Public ActualFile As String = ""
    Public Style As Integer = 0

    ''' <summary>
    ''' Holds 26 entries, each starting at SortOrder.None.
    ''' </summary>
    Public ListDirection(25) As SortOrder

    Public WriteIni As Boolean = True
    Public DiagramType As Integer = 1

    Private CurvCorrection_Temp(1001) As Object
    ''' <summary>
    ''' WithEvents lets methods declared with Handles PD receive this document's print events.
    ''' </summary>
    Private WithEvents PD As New Printing.PrintDocument
    Dim PPD As New PrintPreviewDialog With {.WindowState = FormWindowState.Maximized}
    Private Ref_Active As Boolean = False
    Dim TBL As New TablesqrClass0

    ''' <summary>
    ''' InitializeComponent must run first so the designer's controls exist before anything uses
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base Dispose still runs even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
