Public Class DesignTemplateTests

    <Fact>
    Sub SavesAnEditToTheTemplate()
        Dim template As String = SampleTemplate()
        Using f As New Form2_设计模板
            f.模板地址 = template
            f.Show()
            Assert.False(DesignerBox(f).ReadOnly)
            DesignerBox(f).Text = DesignerBox(f).Text.Replace("送货单", "出库单")
            CloseNewForms(Sub() Find(Of Button)(f, "Button1保存模板").PerformClick())
        End Using
        Assert.Contains("MemoBox" & vbTab & "标题" & vbTab & "出库单", File.ReadAllText(template))
    End Sub

End Class
