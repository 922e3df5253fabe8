Namespace My
    ''' <summary>
    ''' The start of testForm: Form1, or the form named by the first command-line argument.
    ''' </summary>
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Dim name As String = If(My.Application.CommandLineArgs.Count > 0, My.Application.CommandLineArgs(0), "Form1")
            Me.MainForm = CType(Activator.CreateInstance(Type.GetType("testForm." & name, True, True)), Form)
        End Sub
    End Class
End Namespace
