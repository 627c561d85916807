Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.小C网站查询工具.RibbonForm1
        End Sub
    End Class
End Namespace
