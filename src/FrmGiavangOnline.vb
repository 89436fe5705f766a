' On load, fetches the fixed URL as UTF-8 text and scans it line by line for the first line
' containing "Vàng SJC". Counting from that match, it puts nine characters, starting at index 36,
' of the eighth line after the match into TextBox1.
Imports System.Net
Imports System.Text
Imports System.IO
Public Class FrmGiavangOnline
    Private Sub FrmGiavangOnline_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Dim sUrl As String = "http://btmc.com.vn"
        Dim Request As WebRequest
        Dim Response As WebResponse
        Dim Stream As Stream
        Dim Encode As Encoding
        Dim Reader As StreamReader
        Dim Data As String

        Request = WebRequest.Create(sUrl)
        Response = Request.GetResponse
        Stream = Response.GetResponseStream
        Encode = System.Text.Encoding.GetEncoding("utf-8")
        Reader = New StreamReader(Stream, Encode)
        Dim i As Int64 = 0
        Dim j As Int64 = 0

        Try
            ' At most 5000 reads are made, and reads past the end of the stream return Nothing and
            ' still count, so a page without a match ends the loop and leaves TextBox1 unchanged.
            While i < 5000
                Data = Reader.ReadLine
                If Data IsNot Nothing Then
                    If j = 0 And Data.Contains("Vàng SJC") Then
                        j = j + 1
                    End If
                    If j > 0 Then
                        If j = 9 Then
                            ' Substring throws if this line is shorter than 45 characters, and the
                            ' Finally block still closes the reader and the response.
                            TextBox1.Text = Data.Substring(36, 9)
                            Exit While
                        End If
                        j = j + 1
                    End If
                End If
                i = i + 1
            End While
        Finally
            Reader.Close()
            Response.Close()
        End Try

    End Sub
End Class
