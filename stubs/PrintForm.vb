' Stand-in for Microsoft.VisualBasic.PowerPacks.Printing.PrintForm (Visual Basic Power Packs),
' which is not to be had here. It draws the form's client area into a bitmap and prints that
' through System.Drawing.Printing: to the printer, to a print preview, or to PrintFileName.
Imports System.ComponentModel
Imports System.Drawing.Printing

Namespace Microsoft.VisualBasic.PowerPacks.Printing
    Public Class PrintForm
        Inherits Component

        Public Enum PrintOption
            FullWindow = 0
            ClientAreaOnly = 1
            Scrollable = 2
        End Enum

        Public Property DocumentName As String = "document"
        Public Property Form As Form
        Public Property PrintAction As PrintAction = PrintAction.PrintToPrinter
        Private Settings As New PrinterSettings
        ''' <summary>
        ''' Nothing, as a form's resources give it, keeps the default printer's settings.
        ''' </summary>
        Public Property PrinterSettings As PrinterSettings
            Get
                Return Settings
            End Get
            Set(value As PrinterSettings)
                If value IsNot Nothing Then Settings = value
            End Set
        End Property
        Public Property PrintFileName As String

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub Print(ByVal printForm As Form, ByVal printFormOption As PrintOption)
            Dim area As Rectangle = printForm.ClientRectangle
            Dim image As New Bitmap(Math.Max(1, area.Width), Math.Max(1, area.Height))
            DrawControl(printForm, image, Point.Empty)
            Using document As New PrintDocument
                document.DocumentName = DocumentName
                document.PrinterSettings = PrinterSettings
                ' Paper, margins and orientation are set through PrinterSettings.DefaultPageSettings.
                document.DefaultPageSettings = PrinterSettings.DefaultPageSettings
                If PrintAction = PrintAction.PrintToFile Then
                    document.PrinterSettings.PrintToFile = True
                    document.PrinterSettings.PrintFileName = PrintFileName
                End If
                AddHandler document.PrintPage,
                    Sub(sender As Object, e As PrintPageEventArgs)
                        Dim bounds As Rectangle = e.MarginBounds
                        Dim scale As Double = Math.Min(bounds.Width / image.Width, bounds.Height / image.Height)
                        e.Graphics.DrawImage(image, bounds.Left, bounds.Top, CInt(image.Width * scale), CInt(image.Height * scale))
                    End Sub
                If PrintAction = PrintAction.PrintToPreview Then
                    Using preview As New PrintPreviewDialog With {.Document = document}
                        preview.ShowDialog()
                    End Using
                Else
                    document.Print()
                End If
            End Using
            image.Dispose()
        End Sub

        ''' <summary>
        ''' Mono's DrawToBitmap paints only the control itself, so its visible children are drawn
        ''' after it, one by one, from the bottom of the z-order up.
        ''' </summary>
        Private Sub DrawControl(ByVal control As Control, ByVal image As Bitmap, ByVal origin As Point)
            control.DrawToBitmap(image, New Rectangle(origin, control.Size))
            For i As Integer = control.Controls.Count - 1 To 0 Step -1
                Dim child As Control = control.Controls(i)
                If child.Visible Then DrawControl(child, image, New Point(origin.X + child.Left, origin.Y + child.Top))
            Next
        End Sub
    End Class
End Namespace
