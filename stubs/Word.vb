' Stand-in for Microsoft.Office.Interop.Word (Microsoft Word's automation objects), which is not
' to be had here. It keeps a document as a list of paragraphs with their text and formatting.
Namespace Microsoft.Office.Interop.Word
    Public Enum WdColor
        wdColorWhite = &HFFFFFF
    End Enum
    Public Enum WdFindWrap
        wdFindStop = 0
        wdFindContinue = 1
    End Enum
    Public Enum WdReplace
        wdReplaceNone = 0
        wdReplaceOne = 1
        wdReplaceAll = 2
    End Enum
    Public Enum WdInformation
        wdVerticalPositionRelativeToPage = 6
    End Enum
    Public Enum WdBreakType
        wdPageBreak = 7
    End Enum

    Public Class Font
        Public Property Name As String = "Times New Roman"
        Public Property Size As Single = 12
        Public Property Bold As Boolean
        Public Property Color As Integer
        Public Property Position As Integer
    End Class

    Public Class Shading
        Public Property BackgroundPatternColor As Integer = WdColor.wdColorWhite
    End Class

    Public Class ParagraphFormat
        Public Property SpaceBefore As Single
        Public Property SpaceAfter As Single
        Public Property LineSpacing As Single = 12
        Public Property KeepWithNext As Boolean
        Public Property Shading As New Shading
    End Class

    Public Class Replacement
        Public Property Text As String = ""
        Public Property Font As New Font
        Public Sub ClearFormatting()
            Font = New Font
        End Sub
    End Class

    Public Class Find
        Private ReadOnly Owner As Range
        Public Property MatchCase As Boolean
        Public Property Text As String = ""
        Public Property Wrap As WdFindWrap
        Public Property Replacement As New Replacement
        Friend Sub New(ByVal Owner As Range)
            Me.Owner = Owner
        End Sub
        Public Function Execute(Optional ByVal Replace As WdReplace = WdReplace.wdReplaceNone) As Boolean
            Dim Found = Owner.Text.IndexOf(Text, If(MatchCase, StringComparison.Ordinal, StringComparison.OrdinalIgnoreCase)) >= 0
            If Found And Replace <> WdReplace.wdReplaceNone Then
                Owner.Text = Microsoft.VisualBasic.Strings.Replace(Owner.Text, Text, Replacement.Text, 1, If(Replace = WdReplace.wdReplaceAll, -1, 1), If(MatchCase, CompareMethod.Binary, CompareMethod.Text))
            End If
            Return Found
        End Function
    End Class

    ''' <summary>
    ''' The text of one paragraph, with its formatting.
    ''' </summary>
    Public Class Range
        Friend ReadOnly Paragraph As Paragraph
        Public Property Text As String = ""
        Public Property Font As New Font
        Public ReadOnly Property ParagraphFormat As ParagraphFormat
            Get
                Return Paragraph.Format
            End Get
        End Property
        Public ReadOnly Property Find As Find
        Friend Sub New(ByVal Paragraph As Paragraph)
            Me.Paragraph = Paragraph
            Find = New Find(Me)
        End Sub
        ''' <summary>
        ''' The paragraphs of the document, so that Paragraphs.Add adds after this one.
        ''' </summary>
        Public ReadOnly Property Paragraphs As Paragraphs
            Get
                Return New Paragraphs(Paragraph.Document, Paragraph)
            End Get
        End Property
        Public Sub InsertParagraphAfter()
            Paragraph.Document.Insert(Paragraph)
        End Sub
        Public Sub InsertBreak(Optional ByVal Type As WdBreakType = WdBreakType.wdPageBreak)
            Paragraph.PageBreakBefore = True
        End Sub
        Public Sub Delete()
            Paragraph.Document.Items.Remove(Paragraph)
        End Sub
        ''' <summary>
        ''' Points from the top of the page, from the heights of the paragraphs before this one.
        ''' </summary>
        Public Function Information(ByVal Type As WdInformation) As Object
            Return Paragraph.Document.VerticalPosition(Paragraph)
        End Function
    End Class

    Public Class Paragraph
        Friend ReadOnly Document As Document
        Friend PageBreakBefore As Boolean
        Public Property Format As New ParagraphFormat
        Public ReadOnly Property Range As Range
        Friend Sub New(ByVal Document As Document)
            Me.Document = Document
            Range = New Range(Me)
        End Sub
    End Class

    ''' <summary>
    ''' A document's paragraphs; Add puts a new one after the paragraph it was reached from.
    ''' </summary>
    Public Class Paragraphs
        Private ReadOnly Document As Document
        Private ReadOnly After As Paragraph
        Friend Sub New(ByVal Document As Document, ByVal After As Paragraph)
            Me.Document = Document
            Me.After = After
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return Document.Items.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(ByVal Index As Integer) As Paragraph
            Get
                Return Document.Items(Index - 1)
            End Get
        End Property
        Public Function Add() As Paragraph
            Return Document.Insert(After)
        End Function
    End Class

    Public Class Document
        Friend ReadOnly Items As New List(Of Paragraph)
        Friend Function Insert(ByVal After As Paragraph) As Paragraph
            Dim NewPara As New Paragraph(Me)
            Items.Insert(If(After Is Nothing, Items.Count, Items.IndexOf(After) + 1), NewPara)
            Return NewPara
        End Function
        Friend Function VerticalPosition(ByVal Para As Paragraph) As Single
            Dim Position As Single = 72
            For Each Item In Items
                If Item Is Para Then Exit For
                If Item.PageBreakBefore Then Position = 72
                Position += Item.Format.SpaceBefore + Item.Format.SpaceAfter + Item.Range.Font.Size * 1.2F * Math.Max(1, Math.Ceiling(Item.Range.Text.Length / 90))
                If Position > 770 Then Position -= 698
            Next
            Return Position
        End Function
        Public ReadOnly Property Paragraphs As Paragraphs
            Get
                Return New Paragraphs(Me, If(Items.Count = 0, Nothing, Items(Items.Count - 1)))
            End Get
        End Property
    End Class
End Namespace
