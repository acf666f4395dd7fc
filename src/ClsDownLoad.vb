Imports System.Net
Public Class ClsDownLoad
    Public Function PageDownLoad(ByVal MyUrl As String) As String
        Dim MyResponse As WebResponse
        Dim mystr As String = ""
        Dim sr As IO.StreamReader
        Try
            ' A failed request, or an address that is no valid URI, returns an empty string,
            ' which looks the same as an empty page.
            Dim MyUri As Uri = New Uri(MyUrl)
            Dim Myrq As WebRequest = WebRequest.Create(MyUri)
            MyResponse = Myrq.GetResponse
        Catch ex As Exception
            Return mystr
        End Try
        ' Decodes with the system ANSI code page.
        sr = New IO.StreamReader(MyResponse.GetResponseStream, System.Text.Encoding.Default)
        mystr = sr.ReadToEnd
        sr.Close()
        Return mystr
    End Function

End Class
