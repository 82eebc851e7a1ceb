Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.BorderlessPrint.frmMaster
        End Sub

    End Class

End Namespace
