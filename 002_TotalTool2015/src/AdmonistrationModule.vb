' Writes a copy of a language file, named Fullname + "_ENG", in which each entry's text is
' replaced by its own key. Lines are read one at a time, and a line with no '>' is dropped. Every
' other line is rebuilt from its split on '>'.
Imports System.Windows.Forms.Form
Imports System.Data.SqlClient
Imports System.IO
Imports System.Data.Odbc
Module AdmonistrationModule
    Public Sub DoFileToEnglish(Fullname As String)
        If File.Exists(Fullname) Then

            Using objReader As New StreamReader(Fullname)

            Using objWriter As New StreamWriter(Fullname + "_ENG")

            Do While objReader.Peek() <> -1
                Dim Svenska As String
                Dim English As String

                Dim MyBuffer As String = objReader.ReadLine

                If InStr(MyBuffer, ">") Then
                    Dim C() As String
                    ' For "<key>text</>", C holds "<key", "text</" and "", so Svenska becomes
                    ' "key" and the line is written as "<key>key</>".
                    C = MyBuffer.Split(">")

                    Svenska = C(0).Replace("<", "")

                    ' A line with nothing after its first '>', such as "<object>" or "</object>",
                    ' is written back as the bare tag.
                    If C(1).Length = 0 Then

                        objWriter.Write("<" + Svenska + ">" + Chr(13) + Chr(10))
                    Else
                        If Svenska = "/object" Then
                            objWriter.Write("</object>" + Chr(13) + Chr(10))

                        Else

                            objWriter.Write("<" + Svenska + ">" + Svenska + "</>" + Chr(13) + Chr(10))
                        End If

                    End If

                End If
            Loop
            objReader.Close()
            objWriter.Close()
            End Using
            End Using
            Beep()
        Else

            ' A missing file produces no output file, only this message.
            MsgBox("Converting languagefile!" + Chr(13) + Chr(10) + "File " + Fullname + " dont exist!")
        End If
    End Sub

End Module
