Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Your_Search.frmMAIN
        End Sub

    End Class

End Namespace
