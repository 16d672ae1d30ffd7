Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Runs the forms under test on one UI thread, as a program does, and answers their dialogs: each
' message box is confirmed and its text kept in Messages; other dialogs get what Answers holds.
Public Module Ui
    Private host As Control
    Public ReadOnly Messages As New List(Of String)

    Private Sub Start()
        Dim ready As New ManualResetEvent(False)
        Dim thread As New Thread(
            Sub()
                host = New Control()
                host.CreateControl()
                Dim timer As New System.Windows.Forms.Timer With {.Interval = 100, .Enabled = True}
                AddHandler timer.Tick, AddressOf AnswerDialogs
                ready.Set()
                Application.Run()
            End Sub) With {.IsBackground = True}
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        ready.WaitOne()
        ' The runner unloads this domain at the end, and Mono aborts the threads still in it: an
        ' abort that lands in a paint goes to Mono's error dialog, which waits for ever. So the UI
        ' thread leaves its loop first, as WM_QUIT makes it, without closing the forms (closing
        ' JalleZa's runs the program's exit).
        AddHandler AppDomain.CurrentDomain.DomainUnload,
            Sub()
                host.Invoke(Sub() GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI").GetMethod("PostQuitMessage", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, {0}))
                thread.Join(10000)
            End Sub
    End Sub

    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
            If form.GetType().Name = "MessageBoxForm" Then
                SyncLock Messages
                    Messages.Add(MessageText(form))
                End SyncLock
                Confirm(form)
            ElseIf form.Visible AndAlso Answers.ContainsKey(If(form.Name <> "", form.Name, form.GetType().Name)) Then
                Answers(If(form.Name <> "", form.Name, form.GetType().Name))(form)
            End If
        Next
    End Sub

    ' What a dialog of that name (or type, for Mono's unnamed ones) gets done while it shows.
    Public ReadOnly Answers As New Dictionary(Of String, Action(Of Form))

    ' Answers one of Mono's message boxes with its first button (OK, or Yes), as a user confirming.
    Public Sub Confirm(box As Form)
        CType(box.GetType().GetField("buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box), Button())(0).PerformClick()
    End Sub

    ' Picks a file in Mono's file dialog, as a user typing its name and pressing Open does.
    Public Sub PickFile(dialog As Form, file As String)
        Dim owner As Object = dialog.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)
        CType(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(owner), ComboBox).Text = file
        CType(GetType(FileDialog).GetField("openSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(owner), Button).PerformClick()
    End Sub

    ' The text of one of Mono's message boxes.
    Public Function MessageText(box As Form) As String
        Return CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
    End Function

    Public Function Run(Of T)(work As Func(Of T)) As T
        If host Is Nothing Then Start()
        Return CType(host.Invoke(work), T)
    End Function

    Public Sub Run(work As Action)
        Run(Function()
                work()
                Return 0
            End Function)
    End Sub

    ' Creates and shows a form of the program on the UI thread.
    Public Function Open(Of T As {Form, New})() As T
        SyncLock Messages
            Messages.Clear()
        End SyncLock
        Return Run(Function()
                       Dim form As New T()
                       form.Show()
                       Application.DoEvents()
                       Return form
                   End Function)
    End Function

    ' Opens a form and its serial port on the device stand-in, as a user picks the port and opens it.
    Public Function OpenOnPort(Of T As {Form, New})() As T
        Device.Start()
        Dim form As T = Open(Of T)()
        Run(Sub() CType(Ctl(form, "cboComPort"), ComboBox).SelectedItem = Device.Port)
        Click(form, "cmdSerial")
        Return form
    End Function

    Public Function Ctl(form As Form, name As String) As Control
        Return form.Controls.Find(name, True)(0)
    End Function

    Public Function Text(form As Form, name As String) As String
        Return Run(Function() Ctl(form, name).Text)
    End Function

    Public Sub SetText(form As Form, name As String, value As String)
        Run(Sub() Ctl(form, name).Text = value)
    End Sub

    Public Sub Click(form As Form, name As String)
        Run(Sub()
                Dim button As Button = CType(Ctl(form, name), Button)
                Assert.True(Reachable(button), name & " is not where a user can click it")
                button.PerformClick()
            End Sub)
    End Sub

    ' Whether a user sees the whole control: it and what holds it are visible, and it lies inside
    ' the client area of each control that holds it.
    Public Function Reachable(target As Control) As Boolean
        Dim whole As Rectangle = target.RectangleToScreen(target.ClientRectangle)
        Dim holder As Control = target
        Do While holder.Visible
            holder = holder.Parent
            If holder Is Nothing Then Return True
            If Not holder.RectangleToScreen(holder.ClientRectangle).Contains(whole) Then Return False
        Loop
        Return False
    End Function

    ' Raises an event that has no Perform method, e.g. Raise(label, "OnDoubleClick").
    Public Sub Raise(form As Form, name As String, method As String)
        Run(Sub() GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Ctl(form, name), {EventArgs.Empty}))
    End Sub

    ' Waits, with the UI thread running, until the control's text is the one expected or the time is up.
    Public Function WaitText(form As Form, name As String, expected As String, seconds As Integer) As String
        WaitFor(Function() Text(form, name) = expected, seconds)
        Return Text(form, name)
    End Function

    ' Runs a program from its start in a process of its own with the given steps (see Program.vb),
    ' for what ends the process. Its output holds the texts of its message boxes.
    Public Function RunInOwnProcess(program As String, ParamArray steps As String()) As Process
        Dim info As New ProcessStartInfo("mono", String.Join(" ", {Assembly.GetExecutingAssembly().Location, program & ".exe"}.Concat(steps).Select(Function(a) """" & a & """"))) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory}
        Return Process.Start(info)
    End Function

    ' Waits, with the UI thread running, until the condition holds or the time is up.
    Public Function WaitFor(condition As Func(Of Boolean), seconds As Integer) As Boolean
        Dim deadline As DateTime = DateTime.Now.AddSeconds(seconds)
        Do Until condition() OrElse DateTime.Now > deadline
            Thread.Sleep(100)
        Loop
        Return condition()
    End Function

    ' Disposes the form without closing it: closing runs the program's exit, which ends the process.
    Public Sub Dispose(form As Form)
        Run(Sub() form.Dispose())
    End Sub
End Module
