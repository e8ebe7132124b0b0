''' <summary>
''' The program's own options, kept in the settings file by Readinifile and WriteInifile.
''' </summary>
Public Class ProgramOptions
    Public Year As String = "year"
    Public ProgramAdvanced_Mode As Boolean = False
    Public Indata_in_menu As Boolean = False
    Public PDF As Boolean = False
    Public Word2007 As Boolean = True
    ''' <summary>
    ''' The table's selected columns as their numbers in order, e.g. "0,1,2,13".
    ''' </summary>
    Public Columns As String = ""

    Public Sub SetColumns(ByVal CI As ColumIndexsClass)
        Dim Parts As New List(Of String)
        For I = 0 To CI.SelectedColumnListPointerNr - 1
            Parts.Add(CStr(CI.SelectedColumnListPointer(I)))
        Next
        Columns = String.Join(",", Parts)
    End Sub

    ''' <summary>
    ''' Selects the stored columns in CI; the others become unselected. Empty leaves CI as it is.
    ''' </summary>
    Public Sub GetColumns(ByVal CI As ColumIndexsClass)
        If Trim(Columns) = "" Then Exit Sub
        Dim Selected As New List(Of Integer)
        For Each S In Split(Columns, ",")
            Dim I As Integer = CInt(Val(S))
            If I >= 0 And I < CI.ColumnListNr And Not Selected.Contains(I) Then Selected.Add(I)
        Next
        CI.SelectedColumnListPointerNr = 0
        CI.UnselectedColumnListPointerNr = 0
        For Each I In Selected
            CI.SelectedColumnListPointer(CI.SelectedColumnListPointerNr) = I
            CI.SelectedColumnListPointerNr += 1
        Next
        For I = 0 To CI.ColumnListNr - 1
            If Not Selected.Contains(I) Then
                CI.UnselectedColumnListPointer(CI.UnselectedColumnListPointerNr) = I
                CI.UnselectedColumnListPointerNr += 1
            End If
        Next
    End Sub
End Class
