Namespace 恒源好用发货单打印软件
''' <summary>
''' Keeps the company data (公司信息) that the print form puts into every document.
''' </summary>
Public Class Form2_打印单据参数

    Private Const 查询语句 As String = "select * from 公司信息"
    Private dt As DataTable

    Private Sub Form2_打印单据参数_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            dt = DatabaseHelper.GetDataTable(查询语句)
            DataGridView1.DataSource = dt
        Catch ex As Exception
            AppConfig.HandleException(ex)
        End Try
    End Sub

    Private Sub Button1保存_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1保存.Click
        Try
            DataGridView1.EndEdit()
            BindingContext(dt).EndCurrentEdit()
            DatabaseHelper.UpdateDataTable(查询语句, dt)
            MsgBox("保存成功")
        Catch ex As Exception
            AppConfig.HandleException(ex)
        End Try
    End Sub

End Class
End Namespace
