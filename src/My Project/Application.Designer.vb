Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.叫醒她.My.Forms.FrmMain
        End Sub
    End Class
End Namespace
