' Runs one form of a program in a process of its own, for the tests of a program's exit, which
' ends the process. Arguments: the form's type ("ZentaTix.AgingForm, AgingForm"), then steps done
' in order once it is shown: "name=text" sets a control's text, "name" clicks a button.
Module Program
    Sub Main(args As String())
        Dim form As Form = CType(Activator.CreateInstance(Type.GetType(args(0), True)), Form)
        AddHandler form.Shown,
            Sub()
                For Each stepText As String In args.Skip(1)
                    Dim parts As String() = stepText.Split({"="c}, 2)
                    Dim target As Control = form.Controls.Find(parts(0), True)(0)
                    If parts.Length = 2 Then target.Text = parts(1) Else CType(target, Button).PerformClick()
                    Application.DoEvents()
                Next
            End Sub
        Application.Run(form)
    End Sub
End Module
