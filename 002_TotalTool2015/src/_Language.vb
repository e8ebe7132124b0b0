''' <summary>
''' Holds one named part of a language table as parallel 1-based arrays of keys and translated
''' strings, filled by ReadFile from a tag reader or by AddNew. Text looks up a key
''' case-insensitively in this part, then in every part of L, and appends the key with whatever
''' result it got, so later calls find it locally. PrintFile_S and PrintFile_E write the part back
''' out as tagged text, also keeping it in UnfoundStrings, and Copy duplicates another part's
''' entries.
''' </summary>
Public Class Language_1_Class
    Public Name As String
    Public TextNoOf As Integer
    Private Text_Key() As String
    Private Text_Sel() As String
    Public TextNoOf_Unfound As Integer
    Private Text_Key_Unfound() As String
    Private Text_Sel_Unfound() As String
    Public UnfoundStrings As String
    Sub AddNew(ByVal Keys As String, ByVal Bas As String)
        TextNoOf = TextNoOf + 1
        ReDim Preserve Text_Key(TextNoOf + 1)
        ReDim Preserve Text_Sel(TextNoOf + 1)
        Text_Key(TextNoOf) = Keys
        Text_Sel(TextNoOf) = Bas
    End Sub
    Default Property TextBas(ByVal Index As Integer) As String
        Get
            TextBas = Text_Sel(Index)
        End Get
        Set(ByVal value As String)
            Text_Sel(Index) = value
        End Set
    End Property
    Property TextKeys(ByVal Index As Integer) As String
        Get
            TextKeys = Text_Key(Index)
        End Get
        Set(ByVal Value As String)
            Text_Key(Index) = Value
        End Set
    End Property
    Sub Copy(ByVal Source As Language_1_Class)
        Dim i As Integer
        Name = Source.Name
        TextNoOf = Source.TextNoOf
        ReDim Text_Key(TextNoOf + 1)
        ReDim Text_Sel(TextNoOf + 1)
        For i = 1 To TextNoOf
            Text_Key(i) = Source.TextKeys(i)
            Text_Sel(i) = Source.TextBas(i)
        Next
        Text_Key_Unfound = Source.Text_Key_Unfound
        UnfoundStrings = Source.UnfoundStrings
    End Sub
    Function Text(ByVal Sender As Object, ByVal EnglishText As String) As String
        Dim Sel_Nr As Integer
        Dim i As Integer, j As Integer
        Sel_Nr = 0
        Text = EnglishText
        For i = 1 To TextNoOf
            If LCase(EnglishText) = LCase(Text_Key(i)) Then
                Sel_Nr = i
                Exit For
            End If
        Next
        If Sel_Nr > 0 Then
            Text = Text_Sel(Sel_Nr)
            Exit Function
        End If
        For i = 1 To L.PartsNoOf
            For j = 1 To L(i).TextNoOf
                If LCase(L(i).TextKeys(j)) = LCase(EnglishText) Then
                    Text = L(i).TextBas(j)
                    GoTo Found
                End If
            Next
        Next
Found:
        TextNoOf += 1
        ReDim Preserve Text_Key(TextNoOf + 1)
        ReDim Preserve Text_Sel(TextNoOf + 1)
        Text_Key(TextNoOf) = EnglishText
        Text_Sel(TextNoOf) = Text

    End Function
    Sub ReadFile(ByVal Sender As Object, ByVal Name_ As String)
        Dim tg As String
        Dim i As Integer
        TextNoOf = 0
        Name = Name_
        tg = Sender.GetTag
        While (Not LCase(tg) = "/object") And (Not tg = "END")
            TextNoOf += 1
            ReDim Preserve Text_Key(TextNoOf + 1)
            ReDim Preserve Text_Sel(TextNoOf + 1)
            Text_Key(TextNoOf) = tg
            Text_Sel(TextNoOf) = Sender.SelText
            tg = Sender.GetTag
            If tg = "/" Then
                If TextNoOf = 1 Then
                    MsgBox("Error in languagefile first tag in part " + Name + Chr(13) + Chr(10) + "Textstring=" + Left(Sender.BufferMemory, 35))
                Else
                    MsgBox("Error in languagefile after tag (" + Text_Sel(TextNoOf - 1) + ") in part " + Name + Chr(13) + Chr(10) + "Textstring=" + Left(Sender.BufferMemory, 35))
                End If
            End If
            For i = 1 To TextNoOf
                If Text_Key(i) = tg Then
                    MsgBox("Error in languagefile (" + tg + ") exist several times!" + Name + Chr(13) + Chr(10) + "Textstring=" + Left(Sender.BufferMemory, 35))
                End If
            Next
        End While
    End Sub
    Function PrintFile_S() As String
        Dim i As Integer
        UnfoundStrings = "<" + Name + ">" + Chr(13) + Chr(10)
        For i = 1 To TextNoOf
            UnfoundStrings = UnfoundStrings + "<" + Text_Key(i) + ">" + Text_Sel(i) + "</>" + Chr(13) + Chr(10)
        Next
        UnfoundStrings = UnfoundStrings + "</object>" + Chr(13) + Chr(10)
        PrintFile_S = UnfoundStrings
    End Function
    Function PrintFile_E() As String
        Dim i As Integer
        UnfoundStrings = "<" + Name + ">" + Chr(13) + Chr(10)
        For i = 1 To TextNoOf
            UnfoundStrings = UnfoundStrings + "<" + Text_Key(i) + ">" + Text_Key(i) + "</>" + Chr(13) + Chr(10)
        Next
        UnfoundStrings = UnfoundStrings + "</object>" + Chr(13) + Chr(10)
        PrintFile_E = UnfoundStrings
    End Function

End Class
Public Class Investment_Value
    Public Value As Double
    Public Text As String
    Public Index As Integer
End Class
