Imports System.Threading

''' <summary>
''' Done means the task list has emptied and the Start button is enabled again, both checked
''' together on the UI thread; WaitFor fails the test after 30 seconds.
''' </summary>
Public Class CollectTests
    Private Sub WaitUntilDone(ByVal main As frmMain)
        WaitFor(Function() Find(Of ListBox)(main, "ListTask").Items.Count = 0 AndAlso Find(Of Button)(main, "BtnStartC").Enabled)
    End Sub

    <Fact>
    Public Sub CollectStoresCutPagesAndListsFailedOnes()
        ' A fresh temporary SQLite file holding an empty tblarticle, so the rows read back come
        ' only from this run.
        Dim database = Articles.Create()
        Using server As New PageServer With {.Delay = 300}
            server.Add("a1")
            server.Add("a2")
            server.Add("a4")
            ' The range 1 to 4 makes a1 to a4, but only a1, a2 and a4 were added, so a3 draws a
            ' 404 from the server.
            Dim main = StartCollecting(database, server.Url & "a*.html", 1, 4)
            WaitUntilDone(main)
            ' Each row reads "title|content|class": the text between <h1> and </h1>, the text
            ' between <div> and </div>, and the class 7 that Configure applies.
            Assert.Equal({"Title a1|Body a1|7", "Title a2|Body a2|7", "Title a4|Body a4|7"}, Rows(database))
            ' The page with no answer is listed as an error and stores no row; the run still goes
            ' on to a4.
            Assert.Equal({server.Url & "a3.html"}, Items(main, "ListError"))
        End Using
    End Sub

    <Fact>
    Public Sub ClearingTheTasksWhileCollectingEndsTheRunAfterThePageUnderWay()
        Dim database = Articles.Create()
        Using server As New PageServer With {.Delay = 1000}
            server.Add("e1")
            server.Add("e2")
            Dim main = StartCollecting(database, server.Url & "e*.html", 1, 2)
            ' 300 ms falls inside the first page's 1000 ms delay, so the clear lands while e1 is
            ' under way: e1 is still stored, e2 is never fetched, and nothing is counted as an
            ' error.
            Thread.Sleep(300)
            Click(main, "BtnCleanTask")
            WaitUntilDone(main)
            Assert.Equal({"Title e1|Body e1|7"}, Rows(database))
            Assert.Empty(Items(main, "ListError"))
        End Using
    End Sub

    <Fact>
    Public Sub AddressThatIsNoValidUriDownloadsAsEmptyPage()
        ' An address with no scheme gives an empty string rather than an exception.
        Assert.Equal("", New ClsDownLoad().PageDownLoad("www.example.invalid/a1.html"))
    End Sub

    <Fact>
    Public Sub ClosingThePausedWindowLetsTheCollectionFinishAsWhenRunning()
        Dim database = Articles.Create()
        Using server As New PageServer With {.Delay = 300}
            server.Add("w1")
            server.Add("w2")
            Dim main = StartCollecting(database, server.Url & "w*.html", 1, 2)
            ' The test only waits for both rows after pausing and closing, so closing must not
            ' leave the work held; WaitFor fails after 30 seconds if it does.
            Click(main, "BtnPauseC")
            Run(Sub() main.Close())
            WaitFor(Function() Rows(database).Count = 2)
        End Using
    End Sub

    <Fact>
    Public Sub StartWithoutTasksGivesMessage()
        Dim main = OpenMain()
        Click(main, "BtnStartC")
        ' Messages holds "caption: text" for each message box the Ui answerer closed; OpenMain
        ' cleared it first.
        Assert.Equal({"采集出错: 对不起,您还未生成任务列表！"}, Messages)
    End Sub

    <Fact>
    Public Sub ImportedErrorsAreCollectedAgain()
        Dim database = Articles.Create()
        Using server As New PageServer With {.Delay = 100}
            server.Add("r1")
            ' Only r1 exists yet, so r2 ends in ListError after the first run.
            Dim main = StartCollecting(database, server.Url & "r*.html", 1, 2)
            WaitUntilDone(main)
            ' r2 is served only now, so the retried address finds its page.
            server.Add("r2")
            ' The error addresses are copied into the task list, as the next assertion checks.
            Click(main, "BtnAddErrList")
            Assert.Equal({server.Url & "r2.html"}, Items(main, "ListTask"))
            Click(main, "BtnStartC")
            WaitUntilDone(main)
            Assert.Equal({"Title r1|Body r1|7", "Title r2|Body r2|7"}, Rows(database))
        End Using
    End Sub

    <Fact>
    Public Sub CollectIntoPathThatNamesNoFileListsThePagesAsErrorsAndGoesOn()
        Using server As New PageServer
            server.Add("d1")
            server.Add("d2")
            Dim main = StartCollecting(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".mdb"), server.Url & "d*.html", 1, 2)
            WaitUntilDone(main)
            Assert.Equal({server.Url & "d1.html", server.Url & "d2.html"}, Items(main, "ListError"))
            Assert.True(Run(Function() main.Visible))
        End Using
    End Sub

    <Fact>
    Public Sub PauseHoldsContinueResumesAndStopLeavesTasksToContinue()
        Dim database = Articles.Create()
        Using server As New PageServer With {.Delay = 400}
            ' Eight pages at 400 ms each leave time to pause, resume and stop in the middle of the
            ' run.
            Dim names = {"p1", "p2", "p3", "p4", "p5", "p6", "p7", "p8"}
            For Each name In names
                server.Add(name)
            Next
            Dim main = StartCollecting(database, server.Url & "p*.html", 1, 8)
            ' Another window takes the focus, then the program's window gets it back.
            Dim other = Run(Function() New Form)
            Activate(other)
            Activate(main)
            Run(Sub() other.Close())
            Click(main, "BtnPauseC")
            ' The suspend takes hold once the page that the worker waits for has arrived.
            Thread.Sleep(1000)
            ' held is counted after the page in flight has landed; the second wait proves no row
            ' arrives while paused.
            Dim held = Rows(database).Count
            Thread.Sleep(1000)
            Assert.Equal(held, Rows(database).Count)
            Click(main, "BtnContiC")
            ' More than held + 1 means at least two more pages were stored after continuing.
            WaitFor(Function() Rows(database).Count > held + 1)
            Click(main, "BtnStopC")
            ' Counted a second after stopping, then counted again a second later to show stopping
            ' holds, while tasks remain in the list.
            Thread.Sleep(1000)
            Dim stopped = Rows(database).Count
            Assert.NotEmpty(Items(main, "ListTask"))
            Thread.Sleep(1000)
            Assert.Equal(stopped, Rows(database).Count)
            ' Continuing after a stop works through the tasks left over.
            Click(main, "BtnContiC")
            WaitUntilDone(main)
            ' Distinct lets a page stored more than once count once; the eight must still come in
            ' the order p1 to p8.
            Assert.Equal(names.Select(Function(name) "Title " & name & "|Body " & name & "|7"), Rows(database).Distinct())
        End Using
    End Sub
End Class
