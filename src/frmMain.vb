' Drives a web page collector. Settings typed in the boxes reach ModPubData only when an Apply
' button is clicked, and Cancel copies the stored values back. BtnFndTask turns a URL pattern with
' "*" and a number range into task addresses in ListTask, capped at 15 entries. A background
' thread, Collection, takes each address from the top of that list. It downloads the page with
' ClsDownLoad, cuts title and content with ClsFiltRate using the four stored markers, and writes
' both through ClsOutToDB, moving failed addresses to ListError. The start, pause, continue and
' stop handlers branch on the thread's ThreadState and switch which buttons are enabled.
Imports System.Threading
Imports System.IO

Public Class frmMain

    Public Sub New()
        MyBase.New()

        '该调用是 Windows Form 设计器所必需的。
        InitializeComponent()

    End Sub

#Region "全局类"
    ''' <summary>
    ''' The three helper objects are used only by Collection, once per address, so they are shared
    ''' by every run of the collection thread.
    ''' </summary>
    Dim ClsDownLoad As New ClsDownLoad
    Dim ClsOutToDB As New ClsOutToDB
    Dim ClsFiltRate As New ClsFiltRate
#End Region
#Region "浏览文件"
    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        Dim BrowseF As New OpenFileDialog
        ' Only .mdb files are offered, and the chosen path is only shown in the box until
        ' BtnOPApply stores it.
        BrowseF.Filter = "Access Files|*.mdb"
        If BrowseF.ShowDialog = DialogResult.OK Then
            TxtDBPath.Text = BrowseF.FileName
        End If
    End Sub
#End Region
#Region "输出设置按钮"
    Private Sub BtnOPApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOPApply.Click
        ModPubData.DBPath = TxtDBPath.Text
        ' DBPath is stored first. If the class id text is not an integer, the conversion raises an
        ' error and the jump skips the assignment, so ClassID keeps its previous value.
        On Error GoTo L0
        ModPubData.ClassID = CType(TxtClassID.Text, Integer)
L0:
    End Sub
    Private Sub BtnOPCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOPCancel.Click
        TxtDBPath.Text = ModPubData.DBPath
        ' Restores both boxes from the stored values, which discards edits that were never
        ' applied.
        TxtClassID.Text = CType(ModPubData.ClassID, String)
    End Sub
#End Region
#Region "过滤设置按钮"
    Private Sub BtnFRApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFRApply.Click
        ' The markers are stored exactly as typed. BtnFndTask refuses to build tasks while any of
        ' the four is empty.
        ModPubData.TBS = TxtTBS.Text
        ModPubData.TAE = TxtTAE.Text
        ModPubData.CBS = TxtCBS.Text
        ModPubData.CAE = TxtCAE.Text
    End Sub
    Private Sub BtnFRCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFRCancel.Click
        TxtTBS.Text = ModPubData.TBS
        TxtTAE.Text = ModPubData.TAE
        TxtCBS.Text = ModPubData.CBS
        TxtCAE.Text = ModPubData.CAE
    End Sub
#End Region
#Region "设置通用网址"
    Private Sub BtnSUApply_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSUApply.Click
        ModPubData.ComUrl = TxtComUrl.Text
        ' The conversions run in order and any failure jumps to the end. If NFrom fails, nothing
        ' after ComUrl changes. If NTo fails, NFrom is already stored but UseFormat and
        ' ForceFormat keep their old values.
        On Error GoTo L0
        ModPubData.NFrom = CType(TxtNFrom.Text, Integer)
        On Error GoTo L0
        ModPubData.NTo = CType(TxtNTo.Text, Integer)
        ModPubData.UseFormat = CheUseFormat.Checked
        ModPubData.ForceFormat = CType(NUDForceFormat.Text, Integer)
L0:
    End Sub
    Private Sub BtnSUCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSUCancel.Click
        TxtComUrl.Text = ModPubData.ComUrl
        TxtNFrom.Text = CType(ModPubData.NFrom, String)
        TxtNTo.Text = CType(ModPubData.NTo, String)
        CheUseFormat.Checked = ModPubData.UseFormat
        NUDForceFormat.Text = CType(ModPubData.ForceFormat, String)
        ' Matches CheUseFormat_CheckedChanged, so the digit box is enabled only when padding is
        ' on.
        If CheUseFormat.Checked = True Then
            NUDForceFormat.Enabled = True
        Else
            NUDForceFormat.Enabled = False
        End If
    End Sub
#End Region
#Region "网页收集部分"
    ''' <summary>
    ''' The checks run in order, and the first missing setting shows its message and ends the click
    ''' without touching the list. NTo equal to NFrom is allowed and gives a single address.
    ''' </summary>
    Private Sub BtnFndTask_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnFndTask.Click
        '生成任务网址
        Dim i As Integer
        Dim j As Integer
        Dim TempS As String
        Dim FormatS As String
        If ModPubData.DBPath = "" Then
            MsgBox("对不起,请先填写数据库文件路径！", MsgBoxStyle.Critical, "采集出错")
            Exit Sub
        End If
        If ModPubData.ComUrl = "" Then
            MsgBox("对不起,请先填写通用网址！", MsgBoxStyle.Critical, "采集出错")
            Exit Sub
        End If
        If ModPubData.TBS = "" Then
            MsgBox("对不起,请先填写标题始前信息！", MsgBoxStyle.Critical, "采集出错")
            Exit Sub
        End If
        If ModPubData.TAE = "" Then
            MsgBox("对不起,请先填写标题末后信息！", MsgBoxStyle.Critical, "采集出错")
            Exit Sub
        End If
        If ModPubData.CBS = "" Then
            MsgBox("对不起,请先填写内容始前信息！", MsgBoxStyle.Critical, "采集出错")
            Exit Sub
        End If
        If ModPubData.CAE = "" Then
            MsgBox("对不起,请先填写内容末后信息！", MsgBoxStyle.Critical, "采集出错")
            Exit Sub
        End If
        If ModPubData.NTo < ModPubData.NFrom Then
            MsgBox("对不起,""*"" 值最大值不能小于最小值！", MsgBoxStyle.Critical, "采集出错")
            Exit Sub
        End If
        ' Builds one "0" per forced digit. For example, ForceFormat 3 gives "000", so Format(7,
        ' "000") yields "007".
        For i = 1 To ModPubData.ForceFormat
            FormatS = FormatS & "0"
        Next
        ' Every "*" in ComUrl is replaced by the number. With pattern "page*.htm" and a range of 1
        ' to 3, unpadded, this gives page1.htm, page2.htm and page3.htm.
        For j = ModPubData.NFrom To ModPubData.NTo
            If ModPubData.UseFormat = False Then
                TempS = j
                ' Entries already in the list count toward the 15-entry cap, and numbers past the
                ' cap are dropped without a message.
                If ListTask.Items.Count < 15 Then ListTask.Items.Add(Replace(ModPubData.ComUrl, "*", TempS))
            Else
                TempS = Format(j, FormatS)
                If ListTask.Items.Count < 15 Then ListTask.Items.Add(Replace(ModPubData.ComUrl, "*", TempS))
            End If
        Next
    End Sub
    Private Sub BtnCleanTask_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCleanTask.Click
        '清空列表
        ListTask.Items.Clear()
    End Sub
    Private Sub BtnRemoveTask_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnRemoveTask.Click
        '移除任务
        While ListTask.SelectedItems.Count <> 0
            ' The last selected entry goes first, by its index, so the indices of the others stay
            ' as they are. Removing it shrinks SelectedItems, so the loop ends once nothing is
            ' selected.
            ListTask.Items.RemoveAt(ListTask.SelectedIndices(ListTask.SelectedIndices.Count - 1))
        End While
    End Sub
    ''' <summary>
    ''' End terminates the whole process at once, including a collection thread that is running or
    ''' paused.
    ''' </summary>
    Private Sub BtnExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnExit.Click
        '退出程序
        End
    End Sub
    ''' <summary>
    ''' Collection needs at least one task. An unstarted thread is started; after a thread was
    ''' aborted, a new one collects the tasks left.
    ''' </summary>
    Private Sub BtnStartC_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnStartC.Click
        '开始采集
        If ListTask.Items.Count >= 1 Then
            ' The thread is Unstarted only before its first run. A thread that was stopped is
            ' replaced by a new one. In any other state this click changes nothing.
            If CollectionThread.ThreadState = System.Threading.ThreadState.Unstarted Then
                CollectionThread.Start()
                BtnPauseC.Enabled = True
                BtnStopC.Enabled = True
                BtnContiC.Enabled = False
                BtnStartC.Enabled = False
            ElseIf (CollectionThread.ThreadState And (System.Threading.ThreadState.Aborted Or System.Threading.ThreadState.AbortRequested)) <> 0 Then
                CollectionThread = New Thread(AddressOf Collection)
                CollectionThread.Start()
                BtnPauseC.Enabled = True
                BtnStopC.Enabled = True
                BtnContiC.Enabled = False
                BtnStartC.Enabled = False
            End If
        Else
            MsgBox("对不起,您还未生成任务列表！", MsgBoxStyle.Critical, "采集出错")
        End If
    End Sub
    Dim CollectionThread As Thread
    ''' <summary>
    ''' Runs on CollectionThread. When the loop ends it enables only BtnStartC and then aborts its
    ''' own thread, so no code after the Abort call runs. The start and continue handlers test for
    ''' that aborted state.
    ''' </summary>
    Sub Collection()
        Dim i As Integer
        Dim HTMLTemp As String
        Dim TaskUrl As String
        For i = 0 To ListTask.Items.Count - 1
            ' The loop count is fixed when the loop starts. Every branch removes the address
            ' taken from index 0, so index 0 is always the next address to process. The loop
            ' ends early once the user has emptied the list, and an address the user removed
            ' during its download is not removed again in place of the next one.
            If ListTask.Items.Count = 0 Then Exit For
            TaskUrl = CType(ListTask.Items.Item(0), String)
            ' An empty string from the download counts as a failed address.
            HTMLTemp = ClsDownLoad.PageDownLoad(TaskUrl)
            If HTMLTemp <> "" Then
                ' Title and content are cut from the same HTML, each with its own start and end
                ' markers. The address counts as done only when OutToDB returns True.
                If ClsOutToDB.OutToDB(ClsFiltRate.HTML_T_FiltRate(HTMLTemp, ModPubData.TBS, ModPubData.TAE), ClsFiltRate.HTML_C_FiltRate(HTMLTemp, ModPubData.CBS, ModPubData.CAE)) = True Then
                    ' Remove by value deletes the first entry equal to the address, and in every
                    ' branch the address leaves the task list.
                    ListTask.Items.Remove(TaskUrl)
                Else
                    ' A failed write records the address in ListError so that BtnAddErrList can
                    ' queue it again.
                    ListError.Items.Add(TaskUrl)
                    ListTask.Items.Remove(TaskUrl)
                End If
            Else
                ListError.Items.Add(TaskUrl)
                ListTask.Items.Remove(TaskUrl)
            End If
            Application.DoEvents()
        Next
        BtnPauseC.Enabled = False
        BtnStopC.Enabled = False
        BtnContiC.Enabled = False
        BtnStartC.Enabled = True
        CollectionThread.Abort()
    End Sub
    Private Sub BtnCleanError_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCleanError.Click
        '清空列表
        ListError.Items.Clear()
    End Sub
    Private Sub BtnRemoveError_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnRemoveError.Click
        '移除任务
        While ListError.SelectedItems.Count <> 0
            ' Uses the same last-selected-first removal as the task list, so the remaining
            ' selected indices stay valid.
            ListError.Items.RemoveAt(ListError.SelectedIndices(ListError.SelectedIndices.Count - 1))
        End While
    End Sub
    ''' <summary>
    ''' Copies the error addresses into ListTask under the same 15-entry cap and leaves ListError
    ''' unchanged, so a second click adds the same addresses again if there is room.
    ''' </summary>
    Private Sub BtnAddErrList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnAddErrList.Click
        Dim i As Integer
        For i = 0 To ListError.Items.Count - 1
            If ListTask.Items.Count < 15 Then ListTask.Items.Add(ListError.Items.Item(i))
        Next
    End Sub
    Private Sub BtnStopC_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnStopC.Click
        ' Stop acts while the thread runs or waits for its page. A paused thread is not stopped here.
        If CollectionThread.ThreadState = System.Threading.ThreadState.Running Or CollectionThread.ThreadState = System.Threading.ThreadState.WaitSleepJoin Then
            CollectionThread.Abort()
            ' After a stop, both start and continue build a new thread, which carries on with the
            ' addresses still in ListTask.
            BtnContiC.Enabled = True
            BtnStartC.Enabled = True
        End If
    End Sub
    Private Sub BtnContiC_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnContiC.Click
        ' Covers three cases: it resumes a suspended thread, replaces a stopped one with a new
        ' thread, and starts a thread that was never started. This lets continue also act as a
        ' first start.
        If CollectionThread.ThreadState = System.Threading.ThreadState.Suspended Then
            CollectionThread.Resume()
            BtnPauseC.Enabled = True
            BtnStopC.Enabled = True
            BtnContiC.Enabled = False
            BtnStartC.Enabled = False
        ElseIf (CollectionThread.ThreadState And (System.Threading.ThreadState.Aborted Or System.Threading.ThreadState.AbortRequested)) <> 0 Then
            CollectionThread = New Thread(AddressOf Collection)
            CollectionThread.Start()
            BtnPauseC.Enabled = True
            BtnStopC.Enabled = True
            BtnContiC.Enabled = False
            BtnStartC.Enabled = False
        ElseIf CollectionThread.ThreadState = System.Threading.ThreadState.Unstarted Then
            CollectionThread.Start()
            BtnPauseC.Enabled = True
            BtnStopC.Enabled = True
            BtnContiC.Enabled = False
            BtnStartC.Enabled = False
        End If
    End Sub
    Private Sub BtnPauseC_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnPauseC.Click
        If CollectionThread.ThreadState = System.Threading.ThreadState.Running Or CollectionThread.ThreadState = System.Threading.ThreadState.WaitSleepJoin Then
            ' Pause acts on a thread that runs or waits for its page. Continue then resumes it
            ' from the Suspended state.
            CollectionThread.Suspend()
            ' Pause and stop stay enabled, so a paused thread can be paused again or left until
            ' continue resumes it.
            BtnContiC.Enabled = True
        End If
    End Sub
    Private Sub frmMain_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Activated
        ' The first activation makes the unstarted thread that 开始采集 starts. Later ones keep the
        ' thread that runs, so pause, stop and continue act on it.
        If CollectionThread Is Nothing Then CollectionThread = New Thread(AddressOf Collection)
    End Sub
    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' A paused thread would keep the process alive after the window has gone. Like a
        ' running one, it goes on and ends the process once the tasks are done.
        If (CollectionThread.ThreadState And (System.Threading.ThreadState.Suspended Or System.Threading.ThreadState.SuspendRequested)) <> 0 Then CollectionThread.Resume()
    End Sub
    ''' <summary>
    ''' This only enables or disables the digit box. BtnSUApply stores the box's value whether
    ''' padding is on or off.
    ''' </summary>
    Private Sub CheUseFormat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheUseFormat.CheckedChanged
        If CheUseFormat.Checked = True Then
            NUDForceFormat.Enabled = True
        Else
            NUDForceFormat.Enabled = False
        End If
    End Sub
    Private Sub BtnSaveTask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveTask.Click
        Dim SaveF As New SaveFileDialog
        Dim TempPath As String
        Dim StreamWriteTemp As StreamWriter
        Dim i As Integer
        SaveF.Filter = "任务列表文件|*.TXT"
        ' Cancelling the dialog leaves without writing anything.
        If SaveF.ShowDialog = DialogResult.OK Then
            TempPath = SaveF.FileName
        Else
            Exit Sub
        End If
        On Error GoTo L0
        ' The writer creates the file or overwrites an existing one, then writes one address per
        ' line in list order.
        StreamWriteTemp = New StreamWriter(TempPath)
        StreamWriteTemp.Write("")
        For i = 0 To ListTask.Items.Count - 1
            StreamWriteTemp.WriteLine(CType(ListTask.Items.Item(i), String))
        Next
        StreamWriteTemp.Close()
        Exit Sub
' Any error while creating or writing the file lands here, and the message names a read-only
' target whatever the cause was.
L0:
        MsgBox("文件未能保存，因为是被覆盖文件为只读！", MsgBoxStyle.Critical, "文件出错")
        ' The writer is closed only if it was created before the error.
        If Not StreamWriteTemp Is Nothing Then StreamWriteTemp.Close()
    End Sub
    Private Sub BtnOpenTask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOpenTask.Click
        Dim OpenF As New OpenFileDialog
        Dim TempPath As String
        Dim StreamReadTemp As StreamReader
        OpenF.Filter = "任务列表文件|*.TXT"
        If OpenF.ShowDialog = DialogResult.OK Then
            TempPath = OpenF.FileName
        Else
            Exit Sub
        End If
        ' Reading stops at the first empty line or at end of file, because ReadLine then returns
        ' Nothing and Nothing <> "" is False in Visual Basic.
        StreamReadTemp = New StreamReader(TempPath)
        Dim TaskLine As String
        TaskLine = StreamReadTemp.ReadLine
        Do While TaskLine <> ""
            If Strings.Left(TaskLine, 7) = "http://" Then
                ' Lines beyond the 15-entry cap are still read and checked, but they are not
                ' added.
                If ListTask.Items.Count < 15 Then ListTask.Items.Add(TaskLine)
                TaskLine = StreamReadTemp.ReadLine
            Else
                MsgBox("非法任务文件，文件载入将停止！", MsgBoxStyle.Critical, "文件出错")
                StreamReadTemp.Close()
                Exit Sub
            End If
        Loop
        StreamReadTemp.Close()
    End Sub
#End Region
#Region "链接"
    ''' <summary>
    ''' Each link handler opens its site with Process.Start, which uses the system's default handler
    ''' for the address. Any exception it raises shows the same connection message.
    ''' </summary>
    Private Sub PicLogoA_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PicLogoA.Click
        Try
            System.Diagnostics.Process.Start("http://www.partner-a.example/")
        Catch ex As Exception
            MessageBox.Show("对不起，由于网络问题无法登录网站！", "无法连接", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub
    Private Sub PicLogoB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PicLogoB.Click
        Try
            System.Diagnostics.Process.Start("http://www.partner-b.example/")
        Catch ex As Exception
            MessageBox.Show("对不起，由于网络问题无法登录网站！", "无法连接", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub
    Private Sub PicLogoC_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PicLogoC.Click
        Try
            System.Diagnostics.Process.Start("http://www.partner-c.example/")
        Catch ex As Exception
            MessageBox.Show("对不起，由于网络问题无法登录网站！", "无法连接", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub
    Private Sub PicLogoD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PicLogoD.Click
        Try
            System.Diagnostics.Process.Start("http://www.partner-d.example/")
        Catch ex As Exception
            MessageBox.Show("对不起，由于网络问题无法登录网站！", "无法连接", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub
    Private Sub Panel2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Panel2.Click
        Try
            System.Diagnostics.Process.Start("http://www.pelrolor.com/")
        Catch ex As Exception
            MessageBox.Show("对不起，由于网络问题无法登录网站！", "无法连接", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub
    Private Sub Panel3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Panel3.Click
        Try
            System.Diagnostics.Process.Start("http://www.velneren.com/")
        Catch ex As Exception
            MessageBox.Show("对不起，由于网络问题无法登录网站！", "无法连接", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub
    Private Sub PictureBox5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox5.Click
        Try
            System.Diagnostics.Process.Start("http://www.partner-e.example/")
        Catch ex As Exception
            MessageBox.Show("对不起，由于网络问题无法登录网站！", "无法连接", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub
    Private Sub PictureBox2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox2.Click
        Try
            System.Diagnostics.Process.Start("http://www.velneren.com/")
        Catch ex As Exception
            MessageBox.Show("对不起，由于网络问题无法登录网站！", "无法连接", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub
#End Region
End Class
