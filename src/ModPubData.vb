''' <summary>
''' Holds mutable fields shared across the assembly; each starts at its type's default (Nothing, 0,
''' False) until assigned.
''' </summary>
Friend Module ModPubData
    ' 公共变量
    Public DBPath As String
    Public ClassID As Integer
    Public ComUrl As String
    Public NFrom As Integer
    Public NTo As Integer
    ' 以下是格式化数据
    Public UseFormat As Boolean
    Public ForceFormat As Integer
    ' 以下是存放临时数据变量
    Public TBS As String
    Public TAE As String
    Public CBS As String
    Public CAE As String
End Module
