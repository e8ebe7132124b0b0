''' <summary>
''' Holds a cost and an energy entry, each as a number, text and index, plus an input type code.
''' </summary>
Public Class Saving_Value
    Public Cost_Value As Double
    Public Cost_Text As String
    Public Cost_Index As Integer
    Public Energy_Value As Double
    Public Energy_Text As String
    Public Energy_Index As Integer
    Public IndataType As Integer
End Class
