Namespace 恒源好用发货单打印软件
Public Class 程序启动

    Private Sub 程序启动_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try


            Dim mystr As String = "您好，"

            ' Only the listed local hours change the greeting; other hours, such as 9 or 23, keep
            ' the default.
            Select Case Now.Hour
                Case 7, 8
                    mystr = "早上好，"
                Case 11, 12
                    mystr = "中午好，"
                Case 16, 17
                    mystr = "傍晚好，"
                Case 19, 20, 21, 22
                    mystr = "夜晚好，"
            End Select
            Me.Label2问候.Text = mystr + System.Environment.UserName

        Catch ex As Exception

        End Try
    End Sub

End Class
End Namespace
