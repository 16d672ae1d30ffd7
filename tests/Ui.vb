Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Runs the forms under test on one UI thread, as a program does, and answers their message boxes:
' each one shown is closed and its text kept in Messages.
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
    End Sub

    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
            If form.GetType().Name = "MessageBoxForm" Then
                SyncLock Messages
                    Messages.Add(CStr(form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)))
                End SyncLock
                form.Close()
            End If
        Next
    End Sub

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
        Run(Sub() CType(Ctl(form, name), Button).PerformClick())
    End Sub

    ' Raises an event that has no Perform method, e.g. Raise(label, "OnDoubleClick").
    Public Sub Raise(form As Form, name As String, method As String)
        Run(Sub() GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Ctl(form, name), {EventArgs.Empty}))
    End Sub

    ' Waits, with the UI thread running, until the control's text is the one expected or the time is up.
    Public Function WaitText(form As Form, name As String, expected As String, seconds As Integer) As String
        Dim deadline As DateTime = DateTime.Now.AddSeconds(seconds)
        Do While Text(form, name) <> expected AndAlso DateTime.Now < deadline
            Thread.Sleep(100)
        Loop
        Return Text(form, name)
    End Function

    ' Runs a form in a process of its own (see Program.vb), for a program's exit, which ends the process.
    Public Function RunInOwnProcess(ParamArray args As String()) As Process
        Dim info As New ProcessStartInfo("mono", Assembly.GetExecutingAssembly().Location & " " & String.Join(" ", args.Select(Function(a) """" & a & """"))) With {.UseShellExecute = False}
        Return Process.Start(info)
    End Function

    ' Disposes the form without closing it: closing runs the program's exit, which ends the process.
    Public Sub Dispose(form As Form)
        Run(Sub() form.Dispose())
    End Sub
End Module
