' Stand-in for user32.dll's GetWindowLong (Windows), which Mono does not have; Rapport_2_DataForm
' calls it. Only a text box's window style (GWL_STYLE) can be known here: it holds WS_VSCROLL while
' the box's text is taller than the box, when Windows shows the vertical scroll bar.
Public Module User32
    Private Const GWL_STYLE As Integer = -16
    Private Const WS_VSCROLL As Integer = &H200000

    Public Function GetWindowLong(ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
        Dim Box = TryCast(Control.FromHandle(hWnd), TextBoxBase)
        If nIndex <> GWL_STYLE OrElse Box Is Nothing OrElse Box.TextLength = 0 Then Return 0
        ' A closing line break starts one more line.
        Dim Lines = If(Box.Text.EndsWith(vbLf), 2, 1)
        Dim TextHeight = Box.GetPositionFromCharIndex(Box.TextLength - 1).Y - Box.GetPositionFromCharIndex(0).Y + Box.Font.Height * Lines
        Return If(TextHeight > Box.ClientSize.Height, WS_VSCROLL, 0)
    End Function
End Module
