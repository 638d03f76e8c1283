Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.RapportTrans.FrmRapport
        End Sub
    End Class
End Namespace
