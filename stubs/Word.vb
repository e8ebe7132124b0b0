' Stand-in for Microsoft.Office.Interop.Word (Microsoft Word's automation objects), which is not
' to be had here. It keeps a document as a list of paragraphs with their text, formatting and
' pictures; CreateObject("Word.Application") makes its Application, and SaveAs writes the document's
' text to the file, a picture as a "[Picture: file]" line, whatever the format asked for.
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
    Public Enum WdSaveFormat
        wdFormatDocument = 0
        wdFormatDocumentDefault = 16
        wdFormatPDF = 17
    End Enum

    <System.Runtime.InteropServices.ProgId("Word.Application")>
    Public Class Application
        Public ReadOnly Property Documents As New Documents
        Public Sub Quit()
            Documents.Items.Clear()
        End Sub
    End Class

    Public Class Documents
        Friend ReadOnly Items As New List(Of Document)
        ''' <summary>
        ''' A new document holds one empty paragraph, as Word's does.
        ''' </summary>
        Public Function Add() As Document
            Dim NewDoc As New Document
            NewDoc.Insert(Nothing)
            Items.Add(NewDoc)
            Return NewDoc
        End Function
    End Class

    Public Class InlineShapes
        Private ReadOnly Document As Document
        Friend Sub New(ByVal Document As Document)
            Me.Document = Document
        End Sub
        ''' <summary>
        ''' Puts the picture of the file at the start of Range's paragraph.
        ''' </summary>
        Public Sub AddPicture(ByVal FileName As String, Optional ByVal LinkToFile As Object = False, Optional ByVal SaveWithDocument As Object = True, Optional ByVal Range As Range = Nothing)
            Dim Para = If(Range Is Nothing, Document.Items(0), Range.Paragraph)
            Using Stream = IO.File.OpenRead(FileName)
                Para.Picture = Image.FromStream(Stream)
            End Using
            Para.PictureName = IO.Path.GetFileName(FileName.Replace("\", "/"))
        End Sub
    End Class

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
            Dim Found = Owner.Value.IndexOf(Text, If(MatchCase, StringComparison.Ordinal, StringComparison.OrdinalIgnoreCase)) >= 0
            If Found And Replace <> WdReplace.wdReplaceNone Then
                Owner.Value = Microsoft.VisualBasic.Strings.Replace(Owner.Value, Text, Replacement.Text, 1, If(Replace = WdReplace.wdReplaceAll, -1, 1), If(MatchCase, CompareMethod.Binary, CompareMethod.Text))
            End If
            Return Found
        End Function
    End Class

    ''' <summary>
    ''' The text of one paragraph, with its formatting. As in Word, Text ends with the paragraph
    ''' mark (vbCr) and holds "/" for a picture.
    ''' </summary>
    Public Class Range
        Friend ReadOnly Paragraph As Paragraph
        Friend Value As String = ""
        Public Property Text As String
            Get
                Return If(Paragraph.Picture Is Nothing, "", "/") & Value & vbCr
            End Get
            Set(ByVal NewText As String)
                Value = If(NewText, "").TrimEnd(ChrW(13))
            End Set
        End Property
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
        ''' Puts the clipboard's picture, if it holds one, in this paragraph.
        ''' </summary>
        Public Sub Paste()
            If Clipboard.ContainsImage() Then Paragraph.Picture = Clipboard.GetImage()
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
        Friend Picture As Image
        Friend PictureName As String = ""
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
            ' A paragraph that has been deleted adds at the end.
            Items.Insert(If(After Is Nothing OrElse Not Items.Contains(After), Items.Count, Items.IndexOf(After) + 1), NewPara)
            Return NewPara
        End Function
        Friend Function VerticalPosition(ByVal Para As Paragraph) As Single
            Dim Position As Single = 72
            For Each Item In Items
                If Item Is Para Then Exit For
                If Item.PageBreakBefore Then Position = 72
                Position += Item.Format.SpaceBefore + Item.Format.SpaceAfter + Item.Range.Font.Size * 1.2F * Math.Max(1, Math.Ceiling(Item.Range.Value.Length / 90)) + PictureHeight(Item)
                If Position > 770 Then Position -= 698
            Next
            Return Position
        End Function
        ''' <summary>
        ''' Points, with the picture shrunk to the 451 points between A4's margins.
        ''' </summary>
        Private Shared Function PictureHeight(ByVal Para As Paragraph) As Single
            If Para.Picture Is Nothing Then Return 0
            Dim Width = Para.Picture.Width * 72.0F / Para.Picture.HorizontalResolution
            Return Para.Picture.Height * 72.0F / Para.Picture.VerticalResolution * Math.Min(1, 451 / Width)
        End Function
        Public ReadOnly Property Paragraphs As Paragraphs
            Get
                Return New Paragraphs(Me, If(Items.Count = 0, Nothing, Items(Items.Count - 1)))
            End Get
        End Property
        Public ReadOnly Property InlineShapes As New InlineShapes(Me)
        ''' <summary>
        ''' Writes the paragraphs' text, one line each, whatever FileFormat asks for.
        ''' </summary>
        Public Sub SaveAs(ByVal FileName As String, Optional ByVal FileFormat As Object = WdSaveFormat.wdFormatDocumentDefault)
            Dim Lines As New List(Of String)
            For Each Item In Items
                If Item.PageBreakBefore Then Lines.Add(vbFormFeed)
                Lines.Add(If(Item.Picture Is Nothing, "", "[Picture: " & Item.PictureName & "]") & Item.Range.Value)
            Next
            IO.File.WriteAllLines(FileName, Lines)
        End Sub
        Public Sub Close()
        End Sub
    End Class
End Namespace
