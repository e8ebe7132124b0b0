''' <summary>
''' Models a named category with a tree of subcategories and a list of file names. Setting
''' SubCategoriesNrOf resizes SubCategories so its highest index equals the count. It creates empty
''' slots when growing and drops higher slots when shrinking. FileList widens its array when written
''' past the end.
''' </summary>
Public Class CategoriClass
    Public Namn As String = ""
    Public Filearea As String
    Public CategoriType As Integer = 0
    Public SelectedItem As Integer = 0
    Private FileList_() As String

    Public Property SubCategoriesNrOf()
        Get
            Return SubCategoriesNrOf_
        End Get
        Set(value)
            If value > SubCategoriesNrOf_ Then
                ReDim Preserve SubCategories(value)
                ' Setting 3 from 0 fills indices 0 to 3, making four objects; filled slots are
                ' kept.
                For n = SubCategoriesNrOf_ To value
                    If SubCategories(n) Is Nothing Then SubCategories(n) = New CategoriClass
                Next
            ElseIf value < SubCategoriesNrOf_ Then
                For n = value + 1 To SubCategoriesNrOf_
                    SubCategories(n) = Nothing
                Next
                ReDim Preserve SubCategories(value)
            End If
            SubCategoriesNrOf_ = value
        End Set
    End Property
    Private SubCategoriesNrOf_ As Integer = 0

    Public Property FileList(Index As Integer)
        Get
            Return FileList_(Index)
        End Get
        Set(value)
            ' Writing index 5 into three elements widens the array to six and keeps the first
            ' three.
            If FileList_ Is Nothing OrElse Index >= FileList_.Length Then
                ReDim Preserve FileList_(Index)
            End If
            FileList_(Index) = value
        End Set
    End Property

    Public SubCategories() As TotalTool_2015.CategoriClass

End Class
