Public Class SplashTests

    <Fact>
    Sub GreetsByHourAndUserName()
        Dim greeting As String = "您好，"
        Select Case Now.Hour
            Case 7, 8 : greeting = "早上好，"
            Case 11, 12 : greeting = "中午好，"
            Case 16, 17 : greeting = "傍晚好，"
            Case 19 To 22 : greeting = "夜晚好，"
        End Select
        Using f As New 程序启动
            f.Show()
            Assert.Equal(greeting & Environment.UserName, Find(Of Label)(f, "Label2问候").Text)
        End Using
    End Sub

End Class
