Imports System.Net
Public Class ClsDownLoad
    Public Function PageDownLoad(ByVal MyUrl As String) As String
        Dim wbrue As WebResponse
        Dim mystr As String = ""
        Dim sr As IO.StreamReader
        Try
            ' A failed request, or an address that is no valid URI, returns an empty string,
            ' which looks the same as an empty page.
            Dim MyUri As Uri = New Uri(MyUrl)
            Dim Myrq As WebRequest = WebRequest.Create(MyUri)
            wbrue = Myrq.GetResponse
        Catch ex As Exception
            If Not ex Is Nothing Then
                Return mystr
            End If
        End Try
        ' Decodes with the system ANSI code page.
        sr = New IO.StreamReader(wbrue.GetResponseStream, System.Text.Encoding.Default)
        mystr = sr.ReadToEnd
        sr.Close()
        Return mystr
    End Function

End Class
