Namespace 恒源好用发货单打印软件
Public Class Form2_设计模板

    Public 模板地址 As String = ""

    Private mp_report As grproLib.GridppReport = New grproLib.GridppReportClass

    Private Sub Form2_设计模板_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            mp_report.LoadFromFile(模板地址)
            AxGRDesigner1.Report = mp_report
            AxGRDesigner1.Reload()
            AxGRDesigner1.ViewStyle = CType(15, grdesLib.GRDesignerViewStyle)
            AxGRDesigner1.ViewMode = CType(1, grdesLib.GRDesignerViewMode)
        Catch ex As Exception
            AppConfig.HandleException(ex)
        End Try
    End Sub

    Private Sub Button1保存模板_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1保存模板.Click
        Try
            AxGRDesigner1.Post()
            mp_report.SaveToFile(模板地址)
            MsgBox("模板已保存")
        Catch ex As Exception
            AppConfig.HandleException(ex)
        End Try
    End Sub

End Class
End Namespace
