Imports System.Reflection
Imports System.Threading

' Runs a program from its own start in this process, as a user runs it, for the tests of what ends
' the program (End ends the process). A second thread does the given steps on the program's forms
' and answers each message box, printing "MSG " and its text. Arguments: the program's file, then
' the steps in order: "[form.]control=text" sets a control's text, "[form.]control" clicks it (a
' button or radio button) on the main form, or on the dialog named. A step waits until its control
' is there, enabled and where a user sees it, and a step on the main form until the one before it
' has ended.
Module Program
    <STAThread>
    Sub Main(args As String())
        Dim driver As New Thread(Sub() Drive(args.Skip(1).ToList())) With {.IsBackground = True}
        driver.Start()
        Assembly.LoadFrom(args(0)).EntryPoint.Invoke(Nothing, {New String() {}})
    End Sub

    Private Sub Drive(steps As List(Of String))
        Dim last As IAsyncResult = Nothing
        Do
            Thread.Sleep(200)
            Dim forms As List(Of Form) = Application.OpenForms.Cast(Of Form).ToList()
            For Each box As Form In forms.Where(Function(f) f.GetType().Name = "MessageBoxForm")
                Console.WriteLine("MSG " & Ui.MessageText(box))
                box.Invoke(Sub() Ui.Confirm(box))
            Next
            If steps.Count = 0 OrElse forms.Count = 0 Then Continue Do
            Dim parts As String() = steps(0).Split({"="c}, 2)
            Dim names As String() = parts(0).Split("."c)
            If names.Length = 1 AndAlso last IsNot Nothing AndAlso Not last.IsCompleted Then Continue Do
            Dim owner As Form = forms.FirstOrDefault(Function(f) f.Visible AndAlso If(names.Length = 2, f.Name = names(0), Not f.Modal))
            Dim found As Control() = If(owner Is Nothing, {}, owner.Controls.Find(names.Last(), True))
            If found.Length = 0 OrElse Not found(0).Enabled Then Continue Do
            Dim target As Control = found(0)
            If Not CBool(target.Invoke(Function() Ui.Reachable(target))) Then Continue Do
            If parts.Length = 2 Then
                last = target.BeginInvoke(Sub() target.Text = parts(1))
            Else
                last = target.BeginInvoke(Sub() CObj(target).PerformClick())
            End If
            steps.RemoveAt(0)
        Loop
    End Sub
End Module
