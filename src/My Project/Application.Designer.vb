Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.数据库备份程序.Form1
        End Sub

    End Class

End Namespace
