Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs frmMain as the program builds it on one UI thread shared by all tests, clicks its buttons as
''' a person would, and answers the message boxes and file dialogs that it shows.
''' </summary>
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
Public Module Ui
    Private Invoker As Control
    ''' <summary>Caption and text of each message box closed so far.</summary>
    Public Messages As New List(Of String)
    ''' <summary>What is typed into the next file dialog before it is accepted.</summary>
    Public FileName As String

    Private Sub StartUiThread()
        Dim ready As New ManualResetEvent(False)
        Dim uiThread As New Thread(
            Sub()
                Invoker = New Control
                Invoker.CreateControl()
                Dim answerer As New Windows.Forms.Timer With {.Interval = 100}
                AddHandler answerer.Tick, AddressOf Answer
                answerer.Start()
                ' Under Mono a list that the worker thread changes while it is painted throws here;
                ' the next paint draws it right, and the message loop must go on.
                AddHandler Application.ThreadException, Sub(s, e) Console.WriteLine(e.Exception)
                ready.Set()
                Application.Run()
            End Sub)
        uiThread.IsBackground = True
        uiThread.SetApartmentState(ApartmentState.STA)
        uiThread.Start()
        ready.WaitOne()
    End Sub

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each dialog In Application.OpenForms.Cast(Of Form).Where(Function(f) Not TypeOf f Is frmMain AndAlso f.GetType() IsNot GetType(Form)).ToList()
            Dim nameBox = Descendants(dialog).OfType(Of ComboBox).FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
            If nameBox IsNot Nothing AndAlso dialog.AcceptButton IsNot Nothing Then
                Messages.Add(dialog.Text & ": " & String.Join(" ", Descendants(dialog).OfType(Of ComboBox).Select(Function(c) c.Text)))
                nameBox.Text = FileName
                CType(dialog.AcceptButton, Button).PerformClick()
            Else
                Dim texts = dialog.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.DeclaredOnly) _
                    .Where(Function(field) field.FieldType Is GetType(String)).Select(Function(field) CStr(field.GetValue(dialog))).Where(Function(value) value <> "")
                Messages.Add(dialog.Text & ": " & String.Join(" ", texts))
                dialog.Close()
            End If
        Next
    End Sub

    Private Function Descendants(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(Descendants(c)))
    End Function

    Public Function Run(Of T)(ByVal work As Func(Of T)) As T
        SyncLock Messages
            If Invoker Is Nothing Then StartUiThread()
        End SyncLock
        Return CType(Invoker.Invoke(work), T)
    End Function

    Public Sub Run(ByVal work As Action)
        Run(Function()
                work()
                Return 0
            End Function)
    End Sub

    ''' <summary>Waits until the condition, checked on the UI thread, holds; fails after the time.</summary>
    Public Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 30)
        Dim deadline = DateTime.Now.AddSeconds(seconds)
        While Not Run(condition)
            If DateTime.Now > deadline Then Throw New TimeoutException("the program did not get there in time")
            Thread.Sleep(100)
        End While
    End Sub

    ''' <summary>Opens the main window and waits until it is activated, as at the program's start.</summary>
    Public Function OpenMain() As frmMain
        CloseAll()
        Dim main = Run(Function() New frmMain)
        Activate(main)
        Messages.Clear()
        Return main
    End Function

    ''' <summary>Shows the window, asks the window manager to bring it to the front and waits until it is activated.</summary>
    Public Sub Activate(ByVal window As Form)
        Dim activated = False
        Run(Sub()
                AddHandler window.Activated, Sub() activated = True
                window.Show()
                window.Activate()
            End Sub)
        WaitFor(Function() activated)
    End Sub

    Public Function Find(Of T As Control)(ByVal main As frmMain, ByVal name As String) As T
        Return Run(Function() CType(main.Controls.Find(name, True)(0), T))
    End Function

    ''' <summary>Brings the control's tab to the front, then clicks it.</summary>
    Public Sub Click(ByVal main As frmMain, ByVal name As String)
        Dim target = Find(Of Control)(main, name)
        Run(Sub()
                Dim page = target
                While page IsNot Nothing AndAlso Not TypeOf page Is TabPage
                    page = page.Parent
                End While
                If page IsNot Nothing Then CType(page.Parent, TabControl).SelectedTab = CType(page, TabPage)
                If TypeOf target Is Button Then
                    CType(target, Button).PerformClick()
                Else
                    GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
                End If
            End Sub)
    End Sub

    Public Sub Type(ByVal main As frmMain, ByVal name As String, ByVal text As String)
        Run(Sub() Find(Of Control)(main, name).Text = text)
    End Sub

    Public Function Text(ByVal main As frmMain, ByVal name As String) As String
        Return Run(Function() Find(Of Control)(main, name).Text)
    End Function

    Public Function Items(ByVal main As frmMain, ByVal name As String) As String()
        Return Run(Function() Find(Of ListBox)(main, name).Items.Cast(Of Object).Select(Function(item) CStr(item)).ToArray())
    End Function

    ''' <summary>Closes the windows that earlier tests left open.</summary>
    Public Sub CloseAll()
        Run(Sub()
                For Each main In Application.OpenForms.OfType(Of frmMain).ToList()
                    main.Close()
                Next
            End Sub)
    End Sub
End Module
