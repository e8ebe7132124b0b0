''' <summary>
''' Sets up default project options: a top category "Project Categori" with three named
''' subcategories, and four option levels, each a row of CategoriClass slots with its own count,
''' name, enabled flag and list type. The constructor fills levels 0 to 2 with three named choices
''' each and sets the base address to the user's Documents folder plus "\TotalProject".
''' </summary>
Public Class ComputerBased_ProgramOption_Class


    Public Number_of_Categories As Integer
    Public Type_Of_View_Files As Integer

    Public Cat As CategoriClass
    ''' <summary>
    ''' Indexed as (level, choice), so each level has slots 0 to 255, and OptionValue_NrOf(level)
    ''' gives how many of them are in use.
    ''' </summary>
    Public OptionValue(3, 255) As CategoriClass
    Public OptionValue_NrOf(3) As Integer
    Public OptionValue_Use As Boolean

    Public OptionValue_Use_Level(3) As Boolean
    Public OptionValue_LevelName(3) As String
    Public OptionValue_BaseAdress As String
    Public OptionValue_ListType(3) As Integer

    Public PersonalFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)


    Public Sub New()

        OptionValue_BaseAdress = PersonalFolder + "\" + "TotalProject"
        Me.Number_of_Categories = 1

        Me.Cat = New CategoriClass

        Me.Cat.SubCategoriesNrOf = 0
        Me.Cat.CategoriType = 0
        Me.Cat.Namn = "Project Categori"
        Me.Cat.SubCategoriesNrOf = 3
        Me.Cat.SubCategories(0).Namn = "Energy saving project"
        Me.Cat.SubCategories(1).Namn = "Renovation project"
        Me.Cat.SubCategories(2).Namn = "New building project"

        ' Only rows 0 to 2 get new objects here, so every OptionValue(3, n) is still Nothing after
        ' construction.
        For level_nr = 0 To 2

            For Categori_Nr = 0 To 255
                Me.OptionValue(level_nr, Categori_Nr) = New CategoriClass

            Next
        Next

        Me.OptionValue_Use = False
 

        Me.OptionValue_LevelName(0) = "Project type"
        Me.OptionValue_NrOf(0) = 3
        ' Only level 0 is switched on; levels 1 and 2 keep the default False.
        Me.OptionValue_Use_Level(0) = True
        Me.OptionValue(0, 0).Namn = "Energy saving project"
        Me.OptionValue(0, 1).Namn = "Renovation project"
        Me.OptionValue(0, 2).Namn = "New building project"
        OptionValue_ListType(0) = 0

        Me.OptionValue_LevelName(1) = "Building type"
        Me.OptionValue_NrOf(1) = 3
        Me.OptionValue(1, 0).Namn = "Resedential buildings"
        Me.OptionValue(1, 1).Namn = "Office building"
        Me.OptionValue(1, 2).Namn = "Hospitals"
        OptionValue_ListType(1) = 0

        Me.OptionValue_LevelName(2) = "Building age"

        Me.OptionValue_NrOf(2) = 3
        Me.OptionValue(2, 0).Namn = "old"
        Me.OptionValue(2, 1).Namn = "average"
        Me.OptionValue(2, 2).Namn = "newbuilt"
        OptionValue_ListType(2) = 0

    End Sub

    End Class
