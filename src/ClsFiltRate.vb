Public Class ClsFiltRate
    ''' <summary>
    ''' Returns the text between the first TBS and the first TAE after it, ignoring case, or empty
    ''' where the page holds no TBS or no TAE follows.
    ''' </summary>
    Public Function HTML_T_FiltRate(ByVal MyHTML As String, ByVal TBS As String, ByVal TAE As String) As String
        Dim mytitle As String = ""
        Dim StarT, EndT As Long
        ' For example, "<b>Hi</b>" with "<b>" and "</b>" gives StarT 4 and EndT 6, so "Hi". Where the
        ' page holds no TBS, StarT is only Len(TBS) and nothing is cut.
        StarT = InStr(1, MyHTML, TBS, 1) + Len(TBS)
        EndT = InStr(StarT, MyHTML, TAE, 1)
        If EndT > StarT And StarT > Len(TBS) Then
            mytitle = Mid(MyHTML, StarT, EndT - StarT)
        End If
        Return mytitle
    End Function
    Public Function HTML_C_FiltRate(ByVal MyHTML As String, ByVal CBS As String, ByVal CAE As String) As String
        Dim mycontent As String = ""
        Dim StarC, EndC As Long
        StarC = InStr(1, MyHTML, CBS, 1) + Len(CBS)
        EndC = InStr(StarC, MyHTML, CAE, 1)
        If EndC > StarC And StarC > Len(CBS) Then
            mycontent = Mid(MyHTML, StarC, EndC - StarC)
        End If
        Return mycontent
    End Function
End Class
