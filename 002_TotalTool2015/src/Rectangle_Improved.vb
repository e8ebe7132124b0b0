''' <summary>
''' A label's rectangle on the total-concept graph, in the coordinates that STform's PB mouse
''' handlers compute.
''' </summary>
Public Structure Rectangle_Improved
    Public X1, Y1, X2, Y2 As Integer

    Public Function Inside(ByVal X As Integer, ByVal Y As Integer) As Boolean
        Return X >= Math.Min(X1, X2) And X <= Math.Max(X1, X2) And Y >= Math.Min(Y1, Y2) And Y <= Math.Max(Y1, Y2)
    End Function
End Structure

''' <summary>
''' The kinds of table column that General.GetSort names a unit for.
''' </summary>
Public Enum EDTColumn
    Saved_Cost = 1
    Saved_Energy = 2
    Investment = 3
End Enum

''' <summary>
''' Win32's SCROLLINFO, for GetScrollInfo.
''' </summary>
Public Structure SCROLLINFO
    Public cbSize As Integer
    Public fMask As Integer
    Public nMin As Integer
    Public nMax As Integer
    Public nPage As Integer
    Public nPos As Integer
    Public nTrackPos As Integer
End Structure
