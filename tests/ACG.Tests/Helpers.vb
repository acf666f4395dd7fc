Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports Mono.Data.Sqlite

''' <summary>
''' Serves test pages from 127.0.0.1 over plain HTTP/1.0: each path answers its page after Delay
''' milliseconds, or 404 where it has none.
''' </summary>
Public Class PageServer
    Implements IDisposable
    ''' <summary>
    ''' Keyed by path without its leading slash, such as "a1.html"; a concurrent dictionary because
    ''' tests add pages while pool threads serve them.
    ''' </summary>
    Public ReadOnly Pages As New Concurrent.ConcurrentDictionary(Of String, String)
    ''' <summary>
    ''' Each request reads Delay when it is served, so a change affects only later requests.
    ''' </summary>
    Public Delay As Integer
    Public ReadOnly Url As String
    ''' <summary>
    ''' Port 0 lets the system choose a free port, which the constructor reads back after Start.
    ''' </summary>
    Private ReadOnly Listener As New TcpListener(IPAddress.Loopback, 0)

    Public Sub New()
        Listener.Start()
        Url = "http://127.0.0.1:" & CType(Listener.LocalEndpoint, IPEndPoint).Port & "/"
        Dim acceptor As New Thread(
            Sub()
                Try
                    While True
                        ' Blocks until a client connects; once Dispose stops the listener this
                        ' throws SocketException, which ends the loop quietly.
                        Dim client = Listener.AcceptTcpClient()
                        ' Each client runs on the pool, so one request's Delay does not hold up
                        ' the others.
                        ThreadPool.QueueUserWorkItem(Sub() Serve(client))
                    End While
                Catch ex As SocketException
                End Try
            End Sub)
        ' A background thread still blocked in accept does not keep the test process alive.
        acceptor.IsBackground = True
        acceptor.Start()
    End Sub

    Private Sub Serve(ByVal client As TcpClient)
        Using client
            Dim stream = client.GetStream()
            Dim reader As New IO.StreamReader(stream, Encoding.ASCII)
            ' From "GET /a1.html HTTP/1.1", the second space-separated part, "/a1.html", becomes
            ' "a1.html"; any query string stays in the key.
            Dim path = reader.ReadLine().Split(" "c)(1).TrimStart("/"c)
            ' Skips the headers up to the blank line; a closed stream returns Nothing, which VB
            ' compares equal to "", so the loop ends then too.
            While reader.ReadLine() <> ""
            End While
            Thread.Sleep(Delay)
            Dim page As String = Nothing
            ' On a miss, page stays Nothing, which gives a 404 with an empty body.
            Dim status = If(Pages.TryGetValue(path, page), "200 OK", "404 Not Found")
            ' Content-Length counts UTF-8 bytes, not characters, and is 0 for a 404; HTTP/1.0 and
            ' the closing Using mark the end of the response.
            Dim response = Encoding.UTF8.GetBytes("HTTP/1.0 " & status & vbCrLf & "Content-Length: " &
                Encoding.UTF8.GetByteCount(If(page, "")) & vbCrLf & vbCrLf & page)
            stream.Write(response, 0, response.Length)
        End Using
    End Sub

    ''' <summary>Adds the page NAME.html with the title and body that collection should cut out.</summary>
    Public Sub Add(ByVal name As String)
        ' Add("a1") serves "a1.html" with h1 "Title a1" and div "Body a1", which Configure's
        ' markers cut out.
        Pages(name & ".html") = "<html><h1>Title " & name & "</h1><div>Body " & name & "</div></html>"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Stopping the listener makes the blocked accept throw, ending the acceptor thread.
        Listener.Stop()
    End Sub
End Class

''' <summary>A database file made from src/tblarticle.sql, as the README makes it, and its rows.</summary>
Public Module Articles
    Public Function Create() As String
        Dim path = IO.Path.GetTempFileName()
        Using connection As New SqliteConnection("Data Source=" & path)
            connection.Open()
            ' The whole script runs as one command, read from tblarticle.sql in the working
            ' directory.
            Using command As New SqliteCommand(IO.File.ReadAllText("tblarticle.sql"), connection)
                command.ExecuteNonQuery()
            End Using
        End Using
        Return path
    End Function

    ''' <summary>Each row as "title|content|class".</summary>
    Public Function Rows(ByVal path As String) As List(Of String)
        Dim found As New List(Of String)
        Using connection As New SqliteConnection("Data Source=" & path)
            connection.Open()
            Using command As New SqliteCommand("SELECT article_title, article_content, article_class FROM tblarticle", connection)
                Using reader = command.ExecuteReader()
                    While reader.Read()
                        ' The class column is read as a 64-bit integer, so class 7 reads back as
                        ' "7".
                        found.Add(reader.GetString(0) & "|" & reader.GetString(1) & "|" & reader.GetInt64(2))
                    End While
                End Using
            End Using
        End Using
        Return found
    End Function

    ''' <summary>Fills and applies the output, address and filter settings for pages NAME.html.</summary>
    Public Sub Configure(ByVal main As frmMain, ByVal database As String, ByVal url As String, ByVal first As Integer, ByVal last As Integer)
        ' Output, address and filter settings each have their own Apply button and are applied in
        ' turn.
        Type(main, "TxtDBPath", database)
        Type(main, "TxtClassID", "7")
        Click(main, "BtnOPApply")
        SetAddress(main, url, CStr(first), CStr(last), 0)
        Type(main, "TxtTBS", "<h1>")
        Type(main, "TxtTAE", "</h1>")
        Type(main, "TxtCBS", "<div>")
        Type(main, "TxtCAE", "</div>")
        Click(main, "BtnFRApply")
    End Sub

    ''' <summary>Opens the main window, configures it as Configure does, makes the task list and starts collecting.</summary>
    Public Function StartCollecting(ByVal database As String, ByVal url As String, ByVal first As Integer, ByVal last As Integer) As frmMain
        Dim main = OpenMain()
        ' Returns once Start is clicked, without waiting for collection to end.
        Configure(main, database, url, first, last)
        Click(main, "BtnFndTask")
        Click(main, "BtnStartC")
        Return main
    End Function

    ''' <summary>Fills and applies the address settings; digits 0 leaves format off.</summary>
    Public Sub SetAddress(ByVal main As frmMain, ByVal url As String, ByVal first As String, ByVal last As String, ByVal digits As Integer)
        Type(main, "TxtComUrl", url)
        Type(main, "TxtNFrom", first)
        Type(main, "TxtNTo", last)
        ' The check box is set before the digit count because the count box is enabled only while
        ' the box is checked.
        Run(Sub() Find(Of CheckBox)(main, "CheUseFormat").Checked = digits > 0)
        If digits > 0 Then Run(Sub() Find(Of NumericUpDown)(main, "NUDForceFormat").Value = digits)
        Click(main, "BtnSUApply")
    End Sub
End Module
