Namespace My

    Partial Friend Class MyApplication

        ' The menu frmBegin is the main form: every calculator's OK returns to it.
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.WindowsApplication1.frmBegin
        End Sub

    End Class

End Namespace
