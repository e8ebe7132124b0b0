Imports System.Drawing

Module DrawDiagramProperty_Value
    Public Sub DrawDiag_Property(ByVal PB As PictureBox, ByVal Mode As Integer, ByVal Method As Integer)
        ' PLACEHOLDER ([graphs])
    End Sub
End Module
