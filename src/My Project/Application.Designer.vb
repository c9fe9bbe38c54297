Namespace My

    'Starts the program on the Quick Help window; closing it ends the program.
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.threepointresection.frmHelp
        End Sub
    End Class
End Namespace
