Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Tombola_semplice.FrmMain
        End Sub

    End Class

End Namespace
