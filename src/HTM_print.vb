' Builds an HTML page in memory and writes it to a file. The calls go in order: StarHTM stores the
' target path and opens the buffer with a head holding the style sheet. PrintHTM then appends each
' text fragment, optionally wrapped in a tag, a style class and bold. EndtHTM closes the markup,
' writes the file through file number 1, and clears both buffers so a new page can be started.
Imports System.Text

Public Class HTM_print
    Private idatefile As New System.Text.StringBuilder
    Private imain As New System.Text.StringBuilder
    ''' <summary>
    ''' Defines style classes ftit1 to ftit5, which PrintHTM selects by number through its aclass
    ''' argument.
    ''' </summary>
    Private Const Ecodes As String = "<style>body{font-family: Segoe UI, Arial, serif;}.ftit1{color:#666; font-size:20px;}.ftit2{ color:#900;font-size:12px;}.ftit3{ color:#039;font-size:13px;}.ftit4{ color:#009;font-size:12px;}.ftit5{ color:#333;font-size:12px;}</style>"

    ''' <summary>
    ''' Empties the page buffer but keeps the stored path, so a started page stays pending.
    ''' </summary>
    Public Sub Cargacodes()
        imain.Length = 0
        imain.Append("")

    End Sub
    Friend Function StarHTM(ByVal Rutal As String) As Boolean
        If Rutal = "" Then Return False
        ' A non-empty path means a page was started and not yet written by EndtHTM, so a second
        ' start is refused.
        If idatefile.Length > 0 Then Return False
        idatefile.Append(Rutal)
        imain.Length = 0
        imain.Append("<html><head>" & Ecodes & "</head><body>" & vbNewLine)
        Return True
    End Function

    Friend Function PrintHTM(ByVal Whatprint As String, ByVal itip As String, ByVal aclass As Integer, ByVal abold As Boolean, ByVal endline As String) As Boolean
        Dim fini As String = "", ffin As String = "", iclassTit As String = "", iclassFin As String = ""
        If abold Then
            fini = "<strong>"
            ffin = "</strong>"
        End If
        ' Strips angle brackets and slashes so the tag name cannot end or nest markup.
        itip = Replace(Replace(Replace(itip, "<", ""), ">", ""), "/", "")
        Whatprint = Replace(Whatprint, "á", "&aacute;")
        Whatprint = Replace(Whatprint, "é", "&eacute;")
        Whatprint = Replace(Whatprint, "í", "&iacute;")
        Whatprint = Replace(Whatprint, "ó", "&oacute;")
        Whatprint = Replace(Whatprint, "ú", "&uacute;")
        Whatprint = Replace(Whatprint, "ñ", "&ntilde;")
        Whatprint = Replace(Whatprint, "Ñ", "&Ntilde;")
        ' For example, aclass 2 with itip "p" gives <p class=ftit2>text</p>, plus endline.
        If aclass > 0 Then
            iclassTit = "<" & itip & " class=ftit" & aclass & ">"
            iclassFin = "</" & itip & ">"
        Else
            ' With aclass 0 and an empty itip, the text is appended without any wrapping tag.
            If Not itip = "" Then
                iclassTit = "<" & itip & ">"
                iclassFin = "</" & itip & ">"
            End If
        End If
        imain.Append(iclassTit & fini & Whatprint & ffin & iclassFin & endline)
        Return True
    End Function
    Friend Function EndtHTM() As Boolean 'termina texto
        Try
            Dim itext As String = imain.ToString & "</body></html>"
            ' Output mode replaces any existing file at that path.
            FileOpen(1, idatefile.ToString, OpenMode.Output)
            PrintLine(1, itext)

            FileClose(1)
            ' The buffers are reset only when the file is found after writing; on failure the text
            ' and the path are kept.
            If My.Computer.FileSystem.FileExists(idatefile.ToString) Then
                idatefile.Length = 0
                imain.Length = 0
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        Finally
            FileSystem.FileClose(1)
        End Try

    End Function

End Class
