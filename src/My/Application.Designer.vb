Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.SelectCaseExample1.frmMain
        End Sub
    End Class
End Namespace
