' Sets the startup form's label to a greeting chosen by hour of day, followed by the current
' user's login name.
Namespace 恒源好用发货单打印软件
Public Class 程序启动

    Private Sub 程序启动_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try


            Dim greeting As String = "您好，"

            ' Hours not listed keep the neutral default; at 14:30, Now.Hour is 14, so the label
            ' reads "您好，" plus the name.
            Select Case Now.Hour
                Case 7, 8
                    greeting = "早上好，"
                Case 11, 12
                    greeting = "中午好，"
                Case 16, 17
                    greeting = "傍晚好，"
                Case 19, 20, 21, 22
                    greeting = "夜晚好，"
            End Select
            Me.Label2问候.Text = greeting + System.Environment.UserName

        Catch ex As Exception

        End Try
    End Sub

End Class
End Namespace
