Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '窗体重写 dispose 用于清除组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabMain As System.Windows.Forms.TabControl
    Friend WithEvents TabOutPut As System.Windows.Forms.TabPage
    Friend WithEvents TabSetUrl As System.Windows.Forms.TabPage
    Friend WithEvents TabFiltRate As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TabTaskList As System.Windows.Forms.TabPage
    Friend WithEvents BtnOPCancel As System.Windows.Forms.Button
    Friend WithEvents TxtDBPath As System.Windows.Forms.TextBox
    Friend WithEvents BtnBrowse As System.Windows.Forms.Button
    Friend WithEvents BtnOPApply As System.Windows.Forms.Button
    Friend WithEvents CheUseFormat As System.Windows.Forms.CheckBox
    Friend WithEvents TxtNTo As System.Windows.Forms.TextBox
    Friend WithEvents TxtNFrom As System.Windows.Forms.TextBox
    Friend WithEvents TxtComUrl As System.Windows.Forms.TextBox
    Friend WithEvents BtnSUCancel As System.Windows.Forms.Button
    Friend WithEvents BtnSUApply As System.Windows.Forms.Button
    Friend WithEvents BtnFRCancel As System.Windows.Forms.Button
    Friend WithEvents BtnFRApply As System.Windows.Forms.Button
    Friend WithEvents TxtCAE As System.Windows.Forms.TextBox
    Friend WithEvents TxtCBS As System.Windows.Forms.TextBox
    Friend WithEvents TxtTAE As System.Windows.Forms.TextBox
    Friend WithEvents TxtTBS As System.Windows.Forms.TextBox
    Friend WithEvents ListTask As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnPauseC As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NUDForceFormat As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BtnFndTask As System.Windows.Forms.Button
    Friend WithEvents BtnCleanTask As System.Windows.Forms.Button
    Friend WithEvents BtnRemoveTask As System.Windows.Forms.Button
    Friend WithEvents BtnStartC As System.Windows.Forms.Button
    Friend WithEvents BtnStopC As System.Windows.Forms.Button
    Friend WithEvents BtnContiC As System.Windows.Forms.Button
    Friend WithEvents TxtClassID As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TabErrList As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnRemoveError As System.Windows.Forms.Button
    Friend WithEvents BtnCleanError As System.Windows.Forms.Button
    Friend WithEvents ListError As System.Windows.Forms.ListBox
    Friend WithEvents BtnAddErrList As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents BtnSaveTask As System.Windows.Forms.Button
    Friend WithEvents BtnOpenTask As System.Windows.Forms.Button
    Friend WithEvents TabWelcome As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TabHelp As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PicLogoD As System.Windows.Forms.PictureBox
    Friend WithEvents PicLogoC As System.Windows.Forms.PictureBox
    Friend WithEvents PicLogoB As System.Windows.Forms.PictureBox
    Friend WithEvents PicLogoA As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox

    '注意: 以下过程是 Windows Form 设计器所必需的
    '可以使用 Windows Form 设计器修改它的。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.TabMain = New System.Windows.Forms.TabControl
        Me.TabWelcome = New System.Windows.Forms.TabPage
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.PicLogoD = New System.Windows.Forms.PictureBox
        Me.PicLogoC = New System.Windows.Forms.PictureBox
        Me.PicLogoB = New System.Windows.Forms.PictureBox
        Me.PicLogoA = New System.Windows.Forms.PictureBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.TabOutPut = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TxtClassID = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.BtnOPApply = New System.Windows.Forms.Button
        Me.BtnBrowse = New System.Windows.Forms.Button
        Me.TxtDBPath = New System.Windows.Forms.TextBox
        Me.BtnOPCancel = New System.Windows.Forms.Button
        Me.TabSetUrl = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtNTo = New System.Windows.Forms.TextBox
        Me.CheUseFormat = New System.Windows.Forms.CheckBox
        Me.NUDForceFormat = New System.Windows.Forms.NumericUpDown
        Me.TxtNFrom = New System.Windows.Forms.TextBox
        Me.BtnSUApply = New System.Windows.Forms.Button
        Me.BtnSUCancel = New System.Windows.Forms.Button
        Me.TxtComUrl = New System.Windows.Forms.TextBox
        Me.TabFiltRate = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.BtnFRCancel = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TxtTAE = New System.Windows.Forms.TextBox
        Me.TxtTBS = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TxtCBS = New System.Windows.Forms.TextBox
        Me.TxtCAE = New System.Windows.Forms.TextBox
        Me.BtnFRApply = New System.Windows.Forms.Button
        Me.TabTaskList = New System.Windows.Forms.TabPage
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.BtnOpenTask = New System.Windows.Forms.Button
        Me.BtnSaveTask = New System.Windows.Forms.Button
        Me.BtnAddErrList = New System.Windows.Forms.Button
        Me.BtnRemoveTask = New System.Windows.Forms.Button
        Me.BtnCleanTask = New System.Windows.Forms.Button
        Me.BtnFndTask = New System.Windows.Forms.Button
        Me.ListTask = New System.Windows.Forms.ListBox
        Me.TabErrList = New System.Windows.Forms.TabPage
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.BtnRemoveError = New System.Windows.Forms.Button
        Me.BtnCleanError = New System.Windows.Forms.Button
        Me.ListError = New System.Windows.Forms.ListBox
        Me.TabHelp = New System.Windows.Forms.TabPage
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.BtnStartC = New System.Windows.Forms.Button
        Me.BtnExit = New System.Windows.Forms.Button
        Me.BtnStopC = New System.Windows.Forms.Button
        Me.BtnContiC = New System.Windows.Forms.Button
        Me.BtnPauseC = New System.Windows.Forms.Button
        Me.TabMain.SuspendLayout()
        Me.TabWelcome.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabOutPut.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabSetUrl.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.NUDForceFormat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabFiltRate.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabTaskList.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabErrList.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TabHelp.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabMain
        '
        Me.TabMain.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabMain.Controls.Add(Me.TabWelcome)
        Me.TabMain.Controls.Add(Me.TabOutPut)
        Me.TabMain.Controls.Add(Me.TabSetUrl)
        Me.TabMain.Controls.Add(Me.TabFiltRate)
        Me.TabMain.Controls.Add(Me.TabTaskList)
        Me.TabMain.Controls.Add(Me.TabErrList)
        Me.TabMain.Controls.Add(Me.TabHelp)
        Me.TabMain.Location = New System.Drawing.Point(8, 16)
        Me.TabMain.Name = "TabMain"
        Me.TabMain.SelectedIndex = 0
        Me.TabMain.Size = New System.Drawing.Size(496, 320)
        Me.TabMain.TabIndex = 3
        '
        'TabWelcome
        '
        Me.TabWelcome.BackColor = System.Drawing.SystemColors.Control
        Me.TabWelcome.Controls.Add(Me.GroupBox9)
        Me.TabWelcome.Location = New System.Drawing.Point(4, 24)
        Me.TabWelcome.Name = "TabWelcome"
        Me.TabWelcome.Size = New System.Drawing.Size(488, 292)
        Me.TabWelcome.TabIndex = 5
        Me.TabWelcome.Text = "欢迎使用"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.PicLogoD)
        Me.GroupBox9.Controls.Add(Me.PicLogoC)
        Me.GroupBox9.Controls.Add(Me.PicLogoB)
        Me.GroupBox9.Controls.Add(Me.PicLogoA)
        Me.GroupBox9.Controls.Add(Me.Panel1)
        Me.GroupBox9.Controls.Add(Me.Label9)
        Me.GroupBox9.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(480, 288)
        Me.GroupBox9.TabIndex = 5
        Me.GroupBox9.TabStop = False
        '
        'PicLogoD
        '
        Me.PicLogoD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicLogoD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicLogoD.Image = CType(resources.GetObject("PicLogoD.Image"), System.Drawing.Image)
        Me.PicLogoD.Location = New System.Drawing.Point(376, 240)
        Me.PicLogoD.Name = "PicLogoD"
        Me.PicLogoD.Size = New System.Drawing.Size(88, 31)
        Me.PicLogoD.TabIndex = 13
        Me.PicLogoD.TabStop = False
        '
        'PicLogoC
        '
        Me.PicLogoC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicLogoC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicLogoC.Image = CType(resources.GetObject("PicLogoC.Image"), System.Drawing.Image)
        Me.PicLogoC.Location = New System.Drawing.Point(256, 240)
        Me.PicLogoC.Name = "PicLogoC"
        Me.PicLogoC.Size = New System.Drawing.Size(88, 31)
        Me.PicLogoC.TabIndex = 12
        Me.PicLogoC.TabStop = False
        '
        'PicLogoB
        '
        Me.PicLogoB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicLogoB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicLogoB.Image = CType(resources.GetObject("PicLogoB.Image"), System.Drawing.Image)
        Me.PicLogoB.Location = New System.Drawing.Point(136, 240)
        Me.PicLogoB.Name = "PicLogoB"
        Me.PicLogoB.Size = New System.Drawing.Size(88, 31)
        Me.PicLogoB.TabIndex = 11
        Me.PicLogoB.TabStop = False
        '
        'PicLogoA
        '
        Me.PicLogoA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicLogoA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicLogoA.Image = CType(resources.GetObject("PicLogoA.Image"), System.Drawing.Image)
        Me.PicLogoA.Location = New System.Drawing.Point(16, 240)
        Me.PicLogoA.Name = "PicLogoA"
        Me.PicLogoA.Size = New System.Drawing.Size(88, 31)
        Me.PicLogoA.TabIndex = 10
        Me.PicLogoA.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(16, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(448, 184)
        Me.Panel1.TabIndex = 9
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel3.Location = New System.Drawing.Point(160, 160)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(120, 16)
        Me.Panel3.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel2.Location = New System.Drawing.Point(8, 160)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(104, 16)
        Me.Panel2.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.DimGray
        Me.Label9.Location = New System.Drawing.Point(16, 224)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(448, 1)
        Me.Label9.TabIndex = 8
        '
        'TabOutPut
        '
        Me.TabOutPut.Controls.Add(Me.GroupBox3)
        Me.TabOutPut.Location = New System.Drawing.Point(4, 24)
        Me.TabOutPut.Name = "TabOutPut"
        Me.TabOutPut.Size = New System.Drawing.Size(488, 292)
        Me.TabOutPut.TabIndex = 0
        Me.TabOutPut.Text = "输出设置"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.PictureBox5)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.TxtClassID)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.BtnOPApply)
        Me.GroupBox3.Controls.Add(Me.BtnBrowse)
        Me.GroupBox3.Controls.Add(Me.TxtDBPath)
        Me.GroupBox3.Controls.Add(Me.BtnOPCancel)
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(480, 288)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(16, 216)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(184, 56)
        Me.PictureBox5.TabIndex = 13
        Me.PictureBox5.TabStop = False
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 16)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "输出分类编号"
        '
        'TxtClassID
        '
        Me.TxtClassID.Location = New System.Drawing.Point(104, 80)
        Me.TxtClassID.MaxLength = 8
        Me.TxtClassID.Name = "TxtClassID"
        Me.TxtClassID.Size = New System.Drawing.Size(88, 21)
        Me.TxtClassID.TabIndex = 5
        Me.TxtClassID.Text = "0"
        Me.TxtClassID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(168, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "输入数据库文件路径"
        '
        'BtnOPApply
        '
        Me.BtnOPApply.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnOPApply.Location = New System.Drawing.Point(368, 248)
        Me.BtnOPApply.Name = "BtnOPApply"
        Me.BtnOPApply.Size = New System.Drawing.Size(96, 24)
        Me.BtnOPApply.TabIndex = 0
        Me.BtnOPApply.Text = "应用"
        '
        'BtnBrowse
        '
        Me.BtnBrowse.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnBrowse.Location = New System.Drawing.Point(368, 80)
        Me.BtnBrowse.Name = "BtnBrowse"
        Me.BtnBrowse.Size = New System.Drawing.Size(96, 24)
        Me.BtnBrowse.TabIndex = 1
        Me.BtnBrowse.Text = "浏览"
        '
        'TxtDBPath
        '
        Me.TxtDBPath.Location = New System.Drawing.Point(16, 48)
        Me.TxtDBPath.Name = "TxtDBPath"
        Me.TxtDBPath.Size = New System.Drawing.Size(448, 21)
        Me.TxtDBPath.TabIndex = 2
        Me.TxtDBPath.Text = ""
        '
        'BtnOPCancel
        '
        Me.BtnOPCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnOPCancel.Location = New System.Drawing.Point(256, 248)
        Me.BtnOPCancel.Name = "BtnOPCancel"
        Me.BtnOPCancel.Size = New System.Drawing.Size(96, 24)
        Me.BtnOPCancel.TabIndex = 3
        Me.BtnOPCancel.Text = "取消"
        '
        'TabSetUrl
        '
        Me.TabSetUrl.Controls.Add(Me.GroupBox4)
        Me.TabSetUrl.Location = New System.Drawing.Point(4, 24)
        Me.TabSetUrl.Name = "TabSetUrl"
        Me.TabSetUrl.Size = New System.Drawing.Size(488, 292)
        Me.TabSetUrl.TabIndex = 1
        Me.TabSetUrl.Text = "网址设置"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.PictureBox2)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.GroupBox7)
        Me.GroupBox4.Controls.Add(Me.BtnSUApply)
        Me.GroupBox4.Controls.Add(Me.BtnSUCancel)
        Me.GroupBox4.Controls.Add(Me.TxtComUrl)
        Me.GroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(480, 288)
        Me.GroupBox4.TabIndex = 8
        Me.GroupBox4.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(16, 240)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(88, 31)
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(168, 16)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "输入通配网址"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label3)
        Me.GroupBox7.Controls.Add(Me.Label2)
        Me.GroupBox7.Controls.Add(Me.Label1)
        Me.GroupBox7.Controls.Add(Me.TxtNTo)
        Me.GroupBox7.Controls.Add(Me.CheUseFormat)
        Me.GroupBox7.Controls.Add(Me.NUDForceFormat)
        Me.GroupBox7.Controls.Add(Me.TxtNFrom)
        Me.GroupBox7.Location = New System.Drawing.Point(16, 88)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(448, 104)
        Me.GroupBox7.TabIndex = 8
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = " * 值设置"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(160, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 24)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "强制位数"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(160, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 24)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "到"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 16)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "从"
        '
        'TxtNTo
        '
        Me.TxtNTo.Location = New System.Drawing.Point(200, 24)
        Me.TxtNTo.MaxLength = 8
        Me.TxtNTo.Name = "TxtNTo"
        Me.TxtNTo.Size = New System.Drawing.Size(80, 21)
        Me.TxtNTo.TabIndex = 6
        Me.TxtNTo.Text = "9"
        Me.TxtNTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheUseFormat
        '
        Me.CheUseFormat.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheUseFormat.Location = New System.Drawing.Point(16, 64)
        Me.CheUseFormat.Name = "CheUseFormat"
        Me.CheUseFormat.Size = New System.Drawing.Size(96, 24)
        Me.CheUseFormat.TabIndex = 7
        Me.CheUseFormat.Text = "启用格式化"
        '
        'NUDForceFormat
        '
        Me.NUDForceFormat.Enabled = False
        Me.NUDForceFormat.Location = New System.Drawing.Point(224, 64)
        Me.NUDForceFormat.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.NUDForceFormat.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDForceFormat.Name = "NUDForceFormat"
        Me.NUDForceFormat.Size = New System.Drawing.Size(56, 21)
        Me.NUDForceFormat.TabIndex = 4
        Me.NUDForceFormat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDForceFormat.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'TxtNFrom
        '
        Me.TxtNFrom.Location = New System.Drawing.Point(48, 24)
        Me.TxtNFrom.MaxLength = 8
        Me.TxtNFrom.Name = "TxtNFrom"
        Me.TxtNFrom.Size = New System.Drawing.Size(88, 21)
        Me.TxtNFrom.TabIndex = 5
        Me.TxtNFrom.Text = "1"
        Me.TxtNFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnSUApply
        '
        Me.BtnSUApply.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnSUApply.Location = New System.Drawing.Point(368, 248)
        Me.BtnSUApply.Name = "BtnSUApply"
        Me.BtnSUApply.Size = New System.Drawing.Size(96, 24)
        Me.BtnSUApply.TabIndex = 0
        Me.BtnSUApply.Text = "应用"
        '
        'BtnSUCancel
        '
        Me.BtnSUCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnSUCancel.Location = New System.Drawing.Point(256, 248)
        Me.BtnSUCancel.Name = "BtnSUCancel"
        Me.BtnSUCancel.Size = New System.Drawing.Size(96, 24)
        Me.BtnSUCancel.TabIndex = 1
        Me.BtnSUCancel.Text = "取消"
        '
        'TxtComUrl
        '
        Me.TxtComUrl.Location = New System.Drawing.Point(16, 48)
        Me.TxtComUrl.Name = "TxtComUrl"
        Me.TxtComUrl.Size = New System.Drawing.Size(448, 21)
        Me.TxtComUrl.TabIndex = 2
        Me.TxtComUrl.Text = ""
        '
        'TabFiltRate
        '
        Me.TabFiltRate.Controls.Add(Me.GroupBox5)
        Me.TabFiltRate.Location = New System.Drawing.Point(4, 24)
        Me.TabFiltRate.Name = "TabFiltRate"
        Me.TabFiltRate.Size = New System.Drawing.Size(488, 292)
        Me.TabFiltRate.TabIndex = 2
        Me.TabFiltRate.Text = "过滤设置"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.BtnFRCancel)
        Me.GroupBox5.Controls.Add(Me.GroupBox1)
        Me.GroupBox5.Controls.Add(Me.GroupBox2)
        Me.GroupBox5.Controls.Add(Me.BtnFRApply)
        Me.GroupBox5.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(480, 288)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        '
        'BtnFRCancel
        '
        Me.BtnFRCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnFRCancel.Location = New System.Drawing.Point(256, 248)
        Me.BtnFRCancel.Name = "BtnFRCancel"
        Me.BtnFRCancel.Size = New System.Drawing.Size(96, 24)
        Me.BtnFRCancel.TabIndex = 3
        Me.BtnFRCancel.Text = "取消"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TxtTAE)
        Me.GroupBox1.Controls.Add(Me.TxtTBS)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(448, 104)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "标题过滤设置"
        '
        'TxtTAE
        '
        Me.TxtTAE.Location = New System.Drawing.Point(232, 24)
        Me.TxtTAE.Multiline = True
        Me.TxtTAE.Name = "TxtTAE"
        Me.TxtTAE.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtTAE.Size = New System.Drawing.Size(200, 64)
        Me.TxtTAE.TabIndex = 1
        Me.TxtTAE.Text = "末后(标题末字符之后的特征段)"
        '
        'TxtTBS
        '
        Me.TxtTBS.Location = New System.Drawing.Point(16, 24)
        Me.TxtTBS.Multiline = True
        Me.TxtTBS.Name = "TxtTBS"
        Me.TxtTBS.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtTBS.Size = New System.Drawing.Size(200, 64)
        Me.TxtTBS.TabIndex = 0
        Me.TxtTBS.Text = "始前(标题首字符之前的特征段)"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TxtCBS)
        Me.GroupBox2.Controls.Add(Me.TxtCAE)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 136)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(448, 104)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "内容过滤设置"
        '
        'TxtCBS
        '
        Me.TxtCBS.Location = New System.Drawing.Point(16, 24)
        Me.TxtCBS.Multiline = True
        Me.TxtCBS.Name = "TxtCBS"
        Me.TxtCBS.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtCBS.Size = New System.Drawing.Size(200, 64)
        Me.TxtCBS.TabIndex = 0
        Me.TxtCBS.Text = "始前(内容首字符之前的特征段)"
        '
        'TxtCAE
        '
        Me.TxtCAE.Location = New System.Drawing.Point(232, 24)
        Me.TxtCAE.Multiline = True
        Me.TxtCAE.Name = "TxtCAE"
        Me.TxtCAE.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtCAE.Size = New System.Drawing.Size(200, 64)
        Me.TxtCAE.TabIndex = 1
        Me.TxtCAE.Text = "末后(内容末字符之后的特征段)"
        '
        'BtnFRApply
        '
        Me.BtnFRApply.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnFRApply.Location = New System.Drawing.Point(368, 248)
        Me.BtnFRApply.Name = "BtnFRApply"
        Me.BtnFRApply.Size = New System.Drawing.Size(96, 24)
        Me.BtnFRApply.TabIndex = 2
        Me.BtnFRApply.Text = "应用"
        '
        'TabTaskList
        '
        Me.TabTaskList.Controls.Add(Me.GroupBox6)
        Me.TabTaskList.Location = New System.Drawing.Point(4, 24)
        Me.TabTaskList.Name = "TabTaskList"
        Me.TabTaskList.Size = New System.Drawing.Size(488, 292)
        Me.TabTaskList.TabIndex = 3
        Me.TabTaskList.Text = "任务列表"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.BtnOpenTask)
        Me.GroupBox6.Controls.Add(Me.BtnSaveTask)
        Me.GroupBox6.Controls.Add(Me.BtnAddErrList)
        Me.GroupBox6.Controls.Add(Me.BtnRemoveTask)
        Me.GroupBox6.Controls.Add(Me.BtnCleanTask)
        Me.GroupBox6.Controls.Add(Me.BtnFndTask)
        Me.GroupBox6.Controls.Add(Me.ListTask)
        Me.GroupBox6.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(480, 288)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        '
        'BtnOpenTask
        '
        Me.BtnOpenTask.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnOpenTask.Location = New System.Drawing.Point(112, 248)
        Me.BtnOpenTask.Name = "BtnOpenTask"
        Me.BtnOpenTask.Size = New System.Drawing.Size(64, 24)
        Me.BtnOpenTask.TabIndex = 6
        Me.BtnOpenTask.Text = "加载列表"
        '
        'BtnSaveTask
        '
        Me.BtnSaveTask.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnSaveTask.Location = New System.Drawing.Point(184, 248)
        Me.BtnSaveTask.Name = "BtnSaveTask"
        Me.BtnSaveTask.Size = New System.Drawing.Size(64, 24)
        Me.BtnSaveTask.TabIndex = 5
        Me.BtnSaveTask.Text = "保存列表"
        '
        'BtnAddErrList
        '
        Me.BtnAddErrList.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnAddErrList.Location = New System.Drawing.Point(16, 248)
        Me.BtnAddErrList.Name = "BtnAddErrList"
        Me.BtnAddErrList.Size = New System.Drawing.Size(88, 24)
        Me.BtnAddErrList.TabIndex = 4
        Me.BtnAddErrList.Text = "导入错误列表"
        '
        'BtnRemoveTask
        '
        Me.BtnRemoveTask.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnRemoveTask.Location = New System.Drawing.Point(256, 248)
        Me.BtnRemoveTask.Name = "BtnRemoveTask"
        Me.BtnRemoveTask.Size = New System.Drawing.Size(64, 24)
        Me.BtnRemoveTask.TabIndex = 3
        Me.BtnRemoveTask.Text = "移除任务"
        '
        'BtnCleanTask
        '
        Me.BtnCleanTask.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnCleanTask.Location = New System.Drawing.Point(328, 248)
        Me.BtnCleanTask.Name = "BtnCleanTask"
        Me.BtnCleanTask.Size = New System.Drawing.Size(64, 24)
        Me.BtnCleanTask.TabIndex = 2
        Me.BtnCleanTask.Text = "清空列表"
        '
        'BtnFndTask
        '
        Me.BtnFndTask.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnFndTask.Location = New System.Drawing.Point(400, 248)
        Me.BtnFndTask.Name = "BtnFndTask"
        Me.BtnFndTask.Size = New System.Drawing.Size(64, 24)
        Me.BtnFndTask.TabIndex = 1
        Me.BtnFndTask.Text = "生成任务"
        '
        'ListTask
        '
        Me.ListTask.ItemHeight = 12
        Me.ListTask.Location = New System.Drawing.Point(16, 24)
        Me.ListTask.Name = "ListTask"
        Me.ListTask.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListTask.Size = New System.Drawing.Size(448, 196)
        Me.ListTask.TabIndex = 0
        '
        'TabErrList
        '
        Me.TabErrList.Controls.Add(Me.GroupBox8)
        Me.TabErrList.Location = New System.Drawing.Point(4, 24)
        Me.TabErrList.Name = "TabErrList"
        Me.TabErrList.Size = New System.Drawing.Size(488, 292)
        Me.TabErrList.TabIndex = 4
        Me.TabErrList.Text = "错误列表"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.BtnRemoveError)
        Me.GroupBox8.Controls.Add(Me.BtnCleanError)
        Me.GroupBox8.Controls.Add(Me.ListError)
        Me.GroupBox8.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(480, 288)
        Me.GroupBox8.TabIndex = 2
        Me.GroupBox8.TabStop = False
        '
        'BtnRemoveError
        '
        Me.BtnRemoveError.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnRemoveError.Location = New System.Drawing.Point(256, 248)
        Me.BtnRemoveError.Name = "BtnRemoveError"
        Me.BtnRemoveError.Size = New System.Drawing.Size(96, 24)
        Me.BtnRemoveError.TabIndex = 3
        Me.BtnRemoveError.Text = "移除错误"
        '
        'BtnCleanError
        '
        Me.BtnCleanError.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnCleanError.Location = New System.Drawing.Point(368, 248)
        Me.BtnCleanError.Name = "BtnCleanError"
        Me.BtnCleanError.Size = New System.Drawing.Size(96, 24)
        Me.BtnCleanError.TabIndex = 2
        Me.BtnCleanError.Text = "清空列表"
        '
        'ListError
        '
        Me.ListError.ItemHeight = 12
        Me.ListError.Location = New System.Drawing.Point(16, 24)
        Me.ListError.Name = "ListError"
        Me.ListError.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListError.Size = New System.Drawing.Size(448, 196)
        Me.ListError.TabIndex = 0
        '
        'TabHelp
        '
        Me.TabHelp.Controls.Add(Me.GroupBox10)
        Me.TabHelp.Location = New System.Drawing.Point(4, 24)
        Me.TabHelp.Name = "TabHelp"
        Me.TabHelp.Size = New System.Drawing.Size(488, 292)
        Me.TabHelp.TabIndex = 6
        Me.TabHelp.Text = "帮助文档"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.TextBox1)
        Me.GroupBox10.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(480, 288)
        Me.GroupBox10.TabIndex = 6
        Me.GroupBox10.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(16, 24)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(448, 248)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Text = "《采文章的小姑娘》 帮助文档" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "===============================================" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "■软件简介" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            """采文章的小姑娘(Article-Collection-Girl)"" 简称""A.C.G"",由 PELROLOR 开发,用于采集网络中的文章数据." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "考虑到采集对互联网秩序的干扰因素,本软件对采集功能作了一些限制:一次性最大采集数量为15条.对于一般的网站,每天更新15条信息基本上满足了.如果您有更大的更专业的需求,可以联系我们为您制定OEM版本以符合您的个性采集." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "■使用条款" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "本软件为免费软件,您可以在保证不对本软件进行反向工程的条件下自由使用和传播." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "采集网站数据的行为可能会对他人造成利益损害,我们不希望您使用本软件进行任何有害于他人的商业活动." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "任何因使用本软件而引起的纠纷请行为人自行承担一切后果." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "■选项介绍" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "〇输出设置" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "本程序可支持MS Access数据库." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "使用前请先保证您有一个Access数据库,并且该数据库中已经建立了""tblarticle""数据表." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "该表中至少存在""article_title""(文本型)、""article_content""(备注型)和""article_class""(数字型)三个字段." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "在输出分类中填写一个数,该数将被自动添加在""article_class""字段中." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "〇网址设置" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "通配网址是一个包含""*""的网址.""*""为通配符." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "例如:http://www.velneren.com/favorite.aspx?class=*" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "则表示形如 http://www.velneren.com/favorite.aspx?class=1 的一类网址.""*""的取值范围可以自行设定." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "启用格式化将使网址中的数字按照不足位数就补""0""的方式配匹生成.位数也可以自行设定." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "〇过滤设置" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "此处设置要提取内容之前和之后的特征文本,可支持多行输入." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "〇任务列表" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "如果您已经设定好了以上介绍的相关设置,您可以通过""生成任务""来生成一个网页列表.该列表包含满足您所定条件的所有网页以备下载." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "如果任务执行完毕,错误列表中将显示未能下载的网页.此时可以使用""导入错误列表""将未下载成功的网页再次导入任务列表以便尝试再次下载." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "如果您想先关闭程序,下次继续执行未完成的任务,您可以通过""保存列表""来将任务保存起来.下次在可以通过""加载列表""加载任务以便继续执行." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "■使用方法" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "先通过以上介绍的方法生成任务列表,然后点击""开始采集""按纽开始对任务列表中的网页逐个采集." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "通过""暂停采集""、""停止采集""和""继续采集""可控制采集线程." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "采集中可能会出现服务器问题,此时未下载的网页信息将自动保存在""错误列表""中以便再次尝试." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "■技术更新" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "2005/07 ACG Ver:1.0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "线程控制技术" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "通用网址技术" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "采集过滤技术" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "支持保存任务列表为文件" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "支持Ms Access数据库输出" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "错误收集技术以便于再次尝试遗漏页面" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "■感谢" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            ".NET 技术论坛(bbsfor.net)提供技术交流." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "TGL 最终部落为我们提供服务器用于软件发布." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "■反馈与合作" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "PELROLOR 网址:http://www.pelrolor.com" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "velneren.com 网址:http://www.velneren.com" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "E-Mail:pelrolor@163.com 或 service@pelrolor.com" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "项目合作OICQ:10000000" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "2005年7月"
        '
        'BtnStartC
        '
        Me.BtnStartC.BackColor = System.Drawing.SystemColors.Control
        Me.BtnStartC.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnStartC.Location = New System.Drawing.Point(16, 344)
        Me.BtnStartC.Name = "BtnStartC"
        Me.BtnStartC.Size = New System.Drawing.Size(80, 24)
        Me.BtnStartC.TabIndex = 4
        Me.BtnStartC.Text = "开始采集"
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.SystemColors.Control
        Me.BtnExit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnExit.Location = New System.Drawing.Point(408, 344)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(80, 24)
        Me.BtnExit.TabIndex = 7
        Me.BtnExit.Text = "退出程序"
        '
        'BtnStopC
        '
        Me.BtnStopC.BackColor = System.Drawing.SystemColors.Control
        Me.BtnStopC.Enabled = False
        Me.BtnStopC.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnStopC.Location = New System.Drawing.Point(208, 344)
        Me.BtnStopC.Name = "BtnStopC"
        Me.BtnStopC.Size = New System.Drawing.Size(80, 24)
        Me.BtnStopC.TabIndex = 8
        Me.BtnStopC.Text = "停止采集"
        '
        'BtnContiC
        '
        Me.BtnContiC.BackColor = System.Drawing.SystemColors.Control
        Me.BtnContiC.Enabled = False
        Me.BtnContiC.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnContiC.Location = New System.Drawing.Point(304, 344)
        Me.BtnContiC.Name = "BtnContiC"
        Me.BtnContiC.Size = New System.Drawing.Size(80, 24)
        Me.BtnContiC.TabIndex = 9
        Me.BtnContiC.Text = "继续采集"
        '
        'BtnPauseC
        '
        Me.BtnPauseC.BackColor = System.Drawing.SystemColors.Control
        Me.BtnPauseC.Enabled = False
        Me.BtnPauseC.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnPauseC.Location = New System.Drawing.Point(112, 344)
        Me.BtnPauseC.Name = "BtnPauseC"
        Me.BtnPauseC.Size = New System.Drawing.Size(80, 24)
        Me.BtnPauseC.TabIndex = 10
        Me.BtnPauseC.Text = "暂停采集"
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.ClientSize = New System.Drawing.Size(506, 383)
        Me.Controls.Add(Me.BtnPauseC)
        Me.Controls.Add(Me.BtnContiC)
        Me.Controls.Add(Me.BtnStopC)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.BtnStartC)
        Me.Controls.Add(Me.TabMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "采文章的小姑娘  Ver:1.0  标准版"
        Me.TabMain.ResumeLayout(False)
        Me.TabWelcome.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TabOutPut.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.TabSetUrl.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        CType(Me.NUDForceFormat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabFiltRate.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.TabTaskList.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.TabErrList.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.TabHelp.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
