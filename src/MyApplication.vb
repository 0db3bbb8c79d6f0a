Namespace My
    ' With MyType WindowsForms the compiler supplies Main and My.Application; the start only names
    ' the main window.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Upgrader.frmMain
        End Sub
    End Class
End Namespace
