Imports System.Data.OleDb
Public Class ClsOutToDB
    ''' <summary>
    ''' Inserts one article row, with its category taken from ModPubData.ClassID, into the Access
    ''' file at ModPubData.DBPath. Returns True once the insert has run, or False where the file
    ''' cannot be opened or the insert fails.
    ''' </summary>
    Public Function OutToDB(ByVal title As String, ByVal content As String) As Boolean
        Dim connection As OleDbConnection
        Dim command As OleDbCommand
        Dim MyDataSource As String
        On Error Resume Next
        OutToDB = False
        Dim MyProvider = "Provider=Microsoft.Jet.OLEDB.4.0"
        MyDataSource = "Data Source=" & ModPubData.DBPath
        connection = New OleDbConnection(MyProvider & ";" & MyDataSource)
        connection.Open()
        Dim sqlInsert As String = "Insert Into tblarticle (article_title,article_content,article_class) Values (@article_title,@article_content,@article_class)"
        command = New OleDbCommand(sqlInsert, connection)
        ' OLE DB binds these by position, not by name, so the Add order must follow the Values
        ' list.
        command.Parameters.Add(New OleDbParameter("@article_title", _
                              OleDbType.Char))
        command.Parameters.Add(New OleDbParameter("@article_content", _
                              OleDbType.Char))
        command.Parameters.Add(New OleDbParameter("@article_class", _
                              OleDbType.Integer))
        command.Parameters("@article_title").Value = title
        command.Parameters("@article_content").Value = content
        command.Parameters("@article_class").Value = ModPubData.ClassID
        command.ExecuteNonQuery()
        If Err.Number <> 0 Then
            OutToDB = False
        Else
            OutToDB = True
        End If
        connection.Close()
    End Function
End Class
