Namespace My
    Partial Friend Class MyApplication
        ''' <summary>
        ''' The program's start: its one window.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.OptimizeW10Gaming.mainForm
        End Sub
    End Class
End Namespace
