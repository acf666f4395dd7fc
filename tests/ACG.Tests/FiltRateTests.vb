''' <summary>
''' Checks that ClsFiltRate cuts title and body as the text between the opening marker, matched
''' ignoring case, and the first closing marker after it, giving empty text when the closing marker
''' comes first or the opening one is absent.
''' </summary>
Public Class FiltRateTests
    <Fact>
    Public Sub TitleAndBodyAreCutBetweenMarkerAndTheClosingOneAfterItIgnoringCase()
        Dim filter As New ClsFiltRate
        Dim page = "<HTML><P>a</H1></DIV></P><H1>Hello</H1><DIV>World</DIV></HTML></DIV>"
        Assert.Equal("Hello", filter.HTML_T_FiltRate(page, "<h1>", "</h1>"))
        Assert.Equal("World", filter.HTML_C_FiltRate(page, "<div>", "</div>"))
    End Sub

    <Fact>
    Public Sub ClosingMarkerBeforeOpeningOneOrWithoutOneGivesEmptyText()
        Dim filter As New ClsFiltRate
        For Each page In {"</b>x<b>y", "Lead text</b>"}
            Assert.Equal("", filter.HTML_T_FiltRate(page, "<b>", "</b>"))
            Assert.Equal("", filter.HTML_C_FiltRate(page, "<b>", "</b>"))
        Next
    End Sub
End Class
