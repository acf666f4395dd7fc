''' <summary>
''' Checks how the task list is built from the address pattern, number range and padding, its
''' refusals, removing and clearing entries, and saving and loading task files. Generate applies the
''' address settings, clears the old tasks and then generates, so each check sees only the new list.
''' </summary>
Public Class TaskListTests
    Private Sub Generate(ByVal main As frmMain, ByVal url As String, ByVal first As String, ByVal last As String, ByVal digits As Integer)
        SetAddress(main, url, first, last, digits)
        Click(main, "BtnCleanTask")
        Click(main, "BtnFndTask")
    End Sub

    <Fact>
    Public Sub GenerateMakesOneAddressANumberUpToFifteen()
        Dim main = OpenMain()
        Configure(main, "articles.mdb", "", 1, 1)
        ' Each * takes the number, so 9 gives "p9.html?n=9".
        Generate(main, "http://127.0.0.1/p*.html?n=*", "9", "11", 0)
        Assert.Equal({"http://127.0.0.1/p9.html?n=9", "http://127.0.0.1/p10.html?n=10", "http://127.0.0.1/p11.html?n=11"}, Items(main, "ListTask"))
        ' 9 to 1000 gives 15 addresses, 9 to 23 (9 + 14), each padded to three digits: p009 to
        ' p023.
        Generate(main, "http://127.0.0.1/p*.html", "9", "1000", 3)
        Assert.Equal(15, Items(main, "ListTask").Length)
        Assert.Equal({"http://127.0.0.1/p009.html", "http://127.0.0.1/p023.html"}, {Items(main, "ListTask")(0), Items(main, "ListTask")(14)})
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub GenerateRefusesMissingSettingAndReversedRange()
        Dim main = OpenMain()
        Configure(main, "articles.mdb", "", 1, 1)
        Generate(main, "", "1", "3", 0)
        Generate(main, "http://127.0.0.1/p*.html", "5", "4", 0)
        Assert.Empty(Items(main, "ListTask"))
        ' Neither call adds a task; each gives one message, in the order made.
        Assert.Equal({"采集出错: 对不起,请先填写通用网址！", "采集出错: 对不起,""*"" 值最大值不能小于最小值！"}, Messages)
    End Sub

    <Fact>
    Public Sub RemoveAndCleanEditTaskAndErrorLists()
        Using server As New PageServer
            ' The server has no pages, so m1 to m4 all fail, and the wait is for all four in
            ' ListError.
            Dim main = StartCollecting("articles.mdb", server.Url & "m*.html", 1, 4)
            WaitFor(Function() Find(Of ListBox)(main, "ListError").Items.Count = 4 AndAlso Find(Of Button)(main, "BtnStartC").Enabled)
            ' Copying the errors fills the task list with the same four addresses.
            Click(main, "BtnAddErrList")
            For Each list In {"ListTask", "ListError"}
                ' Selecting the first and third entries, m1 and m3, leaves m2 and m4 after
                ' removal.
                Run(Sub() Find(Of ListBox)(main, list).SetSelected(0, True))
                Run(Sub() Find(Of ListBox)(main, list).SetSelected(2, True))
            Next
            Click(main, "BtnRemoveTask")
            Click(main, "BtnRemoveError")
            Dim left = {server.Url & "m2.html", server.Url & "m4.html"}
            Assert.Equal(left, Items(main, "ListTask"))
            Assert.Equal(left, Items(main, "ListError"))
            Click(main, "BtnCleanTask")
            Click(main, "BtnCleanError")
            Assert.Empty(Items(main, "ListTask"))
            Assert.Empty(Items(main, "ListError"))
        End Using
    End Sub

    <Fact>
    Public Sub SaveWritesOneAddressALineAndLoadStopsAtBlankOrForeignLine()
        Dim main = OpenMain()
        Configure(main, "articles.mdb", "", 1, 1)
        Generate(main, "http://127.0.0.1/p*.html", "1", "2", 0)
        Dim saved = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".TXT")
        Ui.FileName = saved
        Click(main, "BtnSaveTask")
        Assert.Equal({"http://127.0.0.1/p1.html", "http://127.0.0.1/p2.html"}, IO.File.ReadAllLines(saved))
        Click(main, "BtnCleanTask")
        ' A blank second line stops the load, so b.html after it is never added.
        IO.File.WriteAllText(saved, "http://127.0.0.1/a.html" & vbCrLf & vbCrLf & "http://127.0.0.1/b.html" & vbCrLf)
        Click(main, "BtnOpenTask")
        Assert.Equal({"http://127.0.0.1/a.html"}, Items(main, "ListTask"))
        IO.File.WriteAllText(saved, "http://127.0.0.1/c.html" & vbCrLf & "ftp://127.0.0.1/d.html" & vbCrLf & "http://127.0.0.1/e.html" & vbCrLf)
        Click(main, "BtnOpenTask")
        ' Loading adds to the list, keeping a.html; the ftp line stops the load with a message, so
        ' c.html is kept and e.html is not.
        Assert.Equal({"http://127.0.0.1/a.html", "http://127.0.0.1/c.html"}, Items(main, "ListTask"))
        Assert.Equal("文件出错: 非法任务文件，文件载入将停止！", Messages.Last())
    End Sub
End Class
