' Draws text onto the image held by a PictureBox, like a simple text cursor. The caller sets
' Picturebox first, which opens a Graphics object over that image, then sets ForeColor and any
' font settings before calling Print and NewLine. Print and NewLine share the current X/Y position
' and the size of the last printed string, so text flows left to right until NewLine moves down.
' Errors in Print and the Picturebox setter are shown by CriticalError.
Imports System.Drawing.Printing


Module Printing_Module

    Public Declare Auto Function BitBlt Lib "GDI32.DLL" (ByVal hdcDest As IntPtr,
            ByVal nXDest As Integer, ByVal nYDest As Integer,
            ByVal nWidth As Integer, ByVal nHeight As Integer,
            ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer,
            ByVal nYSrc As Integer, ByVal dwRop As Integer) As Boolean

    Private mpicPictureBox As PictureBox
    Private mgfxGraphics As Graphics
    Private mftFont As Font
    Private mbrsColor As Brush
    Private msFontSize As Single = 10
    Private mfntFontStyle As System.Drawing.FontStyle
    Private msngCurPosY As Single = 0
    Private msngCurPosX As Single = 0
    ''' <summary>
    ''' Size of the last string measured by Print; NewLine uses its Height as the line step.
    ''' </summary>
    Private StringSize As New SizeF
    Private msFontName As String = "Arial"
    Dim Print_Image As Image


    ''' <summary>
    ''' Copies the PictureBox's pixels into a bitmap sized to the form with BitBlt, disposes the
    ''' bitmap and graphics, then shows a print dialog.
    ''' </summary>
    Private Sub Print_PictureBox(ByVal Form As Form, ByVal PicBox As System.Windows.Forms.PictureBox)
        Dim PrinterDialog1 As New System.Windows.Forms.PrintDialog()
        Dim gbox As Graphics = PicBox.CreateGraphics()
        Dim gform As Graphics

        Dim bmap As New Bitmap(Form.Width, Form.Height, gbox)

        gform = Graphics.FromImage(bmap)
        Dim hbox As IntPtr = gbox.GetHdc()
        Dim hform As IntPtr = gform.GetHdc()
        ' Copies a PicBox-sized block from the box's device context to the bitmap's; dwRop is the
        ' raster-operation code.
        BitBlt(hform, 0, 0, PicBox.Width, PicBox.Height, hbox, 0, 0, &HCC0020)
        ' Both device contexts must be released before the Graphics objects are disposed.
        gbox.ReleaseHdc(hbox)
        gform.ReleaseHdc(hform)

        gbox.Dispose()
        gform.Dispose()
        bmap.Dispose()

        Dim dlgResult As DialogResult = PrinterDialog1.ShowDialog()

        If dlgResult = DialogResult.OK Then


        End If

    End Sub

    Private Sub CriticalError(ByRef sCaption As String, ByRef sErrProcedure As String)
        Dim sPrompt As String
        Cursor.Current = Cursors.Default
        Dim objErr As ErrObject
        objErr = Err()
        ' For these two error numbers it returns without showing anything.
        If Err.Number = 482 Or Err.Number = 32755 Then
            Exit Sub
        End If
        objErr = Nothing
        sPrompt = "Error:       " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Line #:      " & Err.Erl & vbCrLf & "Caption:     " & sCaption & vbCrLf & "Procedure:   " & sErrProcedure & vbCrLf
        MsgBox(sPrompt, MsgBoxStyle.Critical, "ODS Print to Picturebox")
    End Sub

    ''' <summary>
    ''' Needs Picturebox and ForeColor set first, because it draws through mgfxGraphics with
    ''' mbrsColor.
    ''' </summary>
    Public Sub Print(ByVal sText As String)

        On Error GoTo PROC_ERR

        If mftFont IsNot Nothing Then mftFont.Dispose()
        ' The font is rebuilt on every call, so font changes apply to the next Print.
        ' GraphicsUnit.Pixel makes FontSize a pixel height, and the old font is disposed.
        mftFont = New Font(msFontName, msFontSize, mfntFontStyle, GraphicsUnit.Pixel)
        mgfxGraphics.DrawString(sText, mftFont, mbrsColor, msngCurPosX, msngCurPosY, System.Drawing.StringFormat.GenericDefault)
        ' Drawing goes onto the Image, so Refresh is needed to show it.
        mpicPictureBox.Refresh()
        StringSize = mgfxGraphics.MeasureString(sText, mftFont)
        ' Moves the cursor right by the measured width; for example, X=0 and a width of 40 give
        ' X=40.
        msngCurPosX = msngCurPosX + StringSize.Width
        Exit Sub
PROC_ERR:
        CriticalError("modWord4Word", "GetDeviceByName")
    End Sub

    Public Sub NewLine()

        On Error Resume Next

        ' If Print has not run yet, Height is 0 and Y stays put. Otherwise, a height of 12 moves Y
        ' from 0 to 12.
        msngCurPosY = msngCurPosY + StringSize.Height
        msngCurPosX = 0

    End Sub

    Public Property FontName() As String
        Get

            On Error Resume Next

            FontName = msFontName
        End Get
        Set(ByVal Value As String)
            On Error Resume Next
            msFontName = Value
        End Set
    End Property

    Public Property Picturebox() As PictureBox
        Get

            On Error Resume Next

            Picturebox = mpicPictureBox
        End Get
        Set(ByVal Value As PictureBox)
            On Error GoTo PROC_ERR
            mpicPictureBox = Value
            ' A box with no image gets BlankBackground.bmp from the application directory, since
            ' drawing needs an image.
            If Value.Image Is Nothing Then Value.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\BlankBackground.bmp")
            ' Disposes the Graphics for any previous box before opening one over the new image.
            If mgfxGraphics IsNot Nothing Then mgfxGraphics.Dispose()
            mgfxGraphics = Graphics.FromImage(Value.Image)
            Exit Property
PROC_ERR:
            CriticalError("modWord4Word", "GetDeviceByName")
        End Set
    End Property

    Public Property FontSize() As Single

        Get

            On Error Resume Next

            FontSize = msFontSize

        End Get

        Set(ByVal Value As Single)

            On Error Resume Next

            msFontSize = Value

        End Set
    End Property


    Public Property FontStyle() As System.Drawing.FontStyle

        Get

            On Error Resume Next

            FontStyle = mfntFontStyle

        End Get

        Set(ByVal Value As System.Drawing.FontStyle)

            On Error Resume Next

            mfntFontStyle = Value

        End Set

    End Property

    ''' <summary>
    ''' The brush is stored by reference and never disposed by this module.
    ''' </summary>
    Public Property ForeColor() As Brush

        Get

            On Error Resume Next

            ForeColor = mbrsColor

        End Get

        Set(ByVal Value As Brush)

            On Error Resume Next

            mbrsColor = Value

        End Set

    End Property


End Module
