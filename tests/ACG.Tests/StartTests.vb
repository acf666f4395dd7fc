''' <summary>
''' Checks the main window as it opens: the seven tab captions in order, the loaded images and icon,
''' the read-only help text, the message each partner link ends in, and the exit button ending a
''' separately started process.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub WindowOpensWithSevenTabsAndBlankPlaceholders()
        Dim main = OpenMain()
        Assert.Equal({"欢迎使用", "输出设置", "网址设置", "过滤设置", "任务列表", "错误列表", "帮助文档"},
                     Run(Function() Find(Of TabControl)(main, "TabMain").TabPages.Cast(Of TabPage).Select(Function(p) p.Text).ToArray()))
        For Each logo In {"PicLogoA", "PicLogoB", "PicLogoC", "PicLogoD", "PictureBox5", "PictureBox2"}
            Assert.NotNull(Run(Function() Find(Of PictureBox)(main, logo).Image))
        Next
        Assert.NotNull(Run(Function() Find(Of Panel)(main, "Panel1").BackgroundImage))
        Assert.NotNull(Run(Function() main.Icon))
    End Sub

    <Fact>
    Public Sub HelpTabShowsItsTextReadOnly()
        Dim main = OpenMain()
        Click(main, "TabHelp")
        Dim help = Find(Of TextBox)(main, "TextBox1")
        Assert.True(Run(Function() help.Visible AndAlso help.ReadOnly))
        Assert.StartsWith("《采文章的小姑娘》 帮助文档", Text(main, "TextBox1"))
    End Sub

    <Fact>
    Public Sub PartnerLinksEndInTheCannotConnectMessage()
        Dim main = OpenMain()
        Dim links = {"PicLogoA", "PicLogoB", "PicLogoC", "PicLogoD", "Panel2", "Panel3", "PictureBox5", "PictureBox2"}
        For Each link In links
            Click(main, link)
        Next
        ' One message box per click, in the order clicked.
        Assert.Equal(links.Select(Function(link) "无法连接: 对不起，由于网络问题无法登录网站！"), Messages)
    End Sub

    <Fact>
    Public Sub ExitEndsTheProcess()
        ' The exit test runs ACG.exe as its own process, so windows left by earlier tests are
        ' closed first.
        CloseAll()
        Dim program = Process.Start(New ProcessStartInfo("mono", "ACG.exe") With {.UseShellExecute = False})
        ' A person's click on 退出程序, at the button's place in the window.
        Dim person = Process.Start(New ProcessStartInfo("xdotool", "search --sync --onlyvisible --name ""Ver:1.0"" windowactivate --sync mousemove --window %1 448 356 click 1") With {.UseShellExecute = False})
        ' Each process gets 30 seconds; the program is waited for only once the click has been
        ' made.
        Assert.True(person.WaitForExit(30000) AndAlso program.WaitForExit(30000))
        ' Exit code 0 shows the program ended normally.
        Assert.Equal(0, program.ExitCode)
    End Sub
End Class
