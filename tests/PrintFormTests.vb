Public Class PrintFormTests

    Private Shared Function Open(ByVal template As String, Optional ByVal sql As String = "select * from 订单明细 where 订单ID = 7") As Form2_打印单据
        Dim f As New Form2_打印单据
        f.模板地址 = template
        f.sql语句 = sql
        f.订单ID = 7
        f.客户名称 = "东方商行"
        f.单号 = "SO-0007"
        f.送货日期 = New Date(2026, 12, 1)
        f.Show()
        Return f
    End Function

    Private Shared Function Report(ByVal f As Form) As grproLib.GridppReport
        Return Find(Of AxgrdesLib.AxGRDesigner)(f, "AxGRDesigner1").Report
    End Function

    <Fact>
    Sub LoadFillsOrderFieldsAndDetailQuery()
        Using f As Form2_打印单据 = Open(SampleTemplate())
            Dim r As grproLib.GridppReport = Report(f)
            Assert.Equal("东方商行", r.ControlByName("客户名称").AsMemoBox.Text)
            Assert.Equal("SO-0007", r.ParameterByName("订单号").AsString)
            Assert.Equal("2026-12-01", r.ControlByName("送货日期").AsMemoBox.Text)
            Assert.Equal(7, r.ParameterByName("订单ID").AsInteger)
            Assert.Equal("select * from 订单明细 where 订单ID = 7", r.DetailGrid.Recordset.QuerySQL)
            Assert.Equal(DatabaseHelper.GetConnectionString(), r.DetailGrid.Recordset.ConnectionString)
            Assert.Contains("东方商行", DesignerBox(f).Text)
        End Using
    End Sub

    <Fact>
    Sub LoadBranches()
        ' An empty sql语句 keeps the template's own detail query.
        Using f As Form2_打印单据 = Open(SampleTemplate(), "")
            Assert.Equal("select * from 订单明细", Report(f).DetailGrid.Recordset.QuerySQL)
        End Using
        ' A template without a detail grid, 订单ID or 客户名称 still fills the rest.
        Using f As Form2_打印单据 = Open(SampleTemplate("DetailGrid", "#", "订单ID", "其他", "客户名称", "其他"))
            Dim r As grproLib.GridppReport = Report(f)
            Assert.Null(r.DetailGrid)
            Assert.Null(r.ParameterByName("订单ID"))
            Assert.Equal("SO-0007", r.ControlByName("订单号").AsMemoBox.Text)
        End Using
    End Sub

    <Fact>
    Sub CompanyRowReachesTheForm()
        SetCompany("东方贸易有限公司", "东方贸易", "东方路1号", "200000")
        Using f As Form2_打印单据 = Open(SampleTemplate())
            Dim r As grproLib.GridppReport = Report(f)
            Assert.Equal("东方路1号", r.ControlByName("供应商地址").AsMemoBox.Text)
            Assert.Equal("东方贸易", r.ControlByName("供应商简称").AsMemoBox.Text)
            Assert.Equal("200000", r.ControlByName("供应商邮编").AsMemoBox.Text)
        End Using
        ' Without a row the form still opens and those controls stay empty.
        SetCompany()
        Using f As Form2_打印单据 = Open(SampleTemplate())
            Assert.Equal("", Report(f).ControlByName("供应商地址").AsMemoBox.Text & Report(f).ControlByName("供应商简称").AsMemoBox.Text)
        End Using
    End Sub

    <Fact>
    Sub EditAndPreviewSwitchTheDesigner()
        Using f As Form2_打印单据 = Open(SampleTemplate())
            Dim designer As AxgrdesLib.AxGRDesigner = Find(Of AxgrdesLib.AxGRDesigner)(f, "AxGRDesigner1")
            Assert.True(DesignerBox(f).ReadOnly)
            Find(Of Button)(f, "Button1编辑模板").PerformClick()
            Assert.Equal(CType(15, grdesLib.GRDesignerViewStyle), designer.ViewStyle)
            Assert.Equal(CType(1, grdesLib.GRDesignerViewMode), designer.ViewMode)
            Assert.False(DesignerBox(f).ReadOnly)
            Find(Of Button)(f, "Button1打印预览").PerformClick()
            Assert.Equal(CType(4, grdesLib.GRDesignerViewStyle), designer.ViewStyle)
            Assert.Equal(CType(4, grdesLib.GRDesignerViewMode), designer.ViewMode)
            Assert.True(DesignerBox(f).ReadOnly)
        End Using
    End Sub

    <Fact>
    Sub SaveWritesThePostedEdit()
        Dim template As String = SampleTemplate()
        Using f As Form2_打印单据 = Open(template)
            Find(Of Button)(f, "Button1编辑模板").PerformClick()
            DesignerBox(f).Text = DesignerBox(f).Text.Replace("送货单", "出库单")
            CloseNewForms(Sub() Find(Of Button)(f, "Button1保存模板").PerformClick())
        End Using
        Dim saved As String = File.ReadAllText(template)
        Assert.Contains("MemoBox" & vbTab & "标题" & vbTab & "出库单", saved)
        Assert.Contains("MemoBox" & vbTab & "客户名称" & vbTab & "东方商行", saved)
    End Sub

    <Fact>
    Sub PrintWritesTheFilledReport()
        Dim output As New StringWriter()
        Dim console As TextWriter = System.Console.Out
        Using f As Form2_打印单据 = Open(SampleTemplate())
            System.Console.SetOut(output)
            Try
                Find(Of Button)(f, "Button1开始打印").PerformClick()
            Finally
                System.Console.SetOut(console)
            End Try
        End Using
        Assert.Contains("MemoBox" & vbTab & "客户名称" & vbTab & "东方商行", output.ToString())
        Assert.Contains("select * from 订单明细 where 订单ID = 7", output.ToString())
    End Sub

    <Fact>
    Sub ParameterCenterSavesTheCompanyRow()
        SetCompany("东方贸易有限公司", "东方贸易", "东方路1号", "200000")
        Using f As Form2_打印单据 = Open(SampleTemplate())
            Find(Of Button)(f, "Button1参数中心").PerformClick()
            Dim center As Form2_打印单据参数 = Application.OpenForms.OfType(Of Form2_打印单据参数)().Single()
            Dim grid As DataGridView = Find(Of DataGridView)(center, "DataGridView1")
            Assert.Equal("东方路1号", grid.Rows(0).Cells("公司地址").Value)
            grid.Rows(0).Cells("公司地址").Value = "西湖路2号"
            CloseNewForms(Sub() Find(Of Button)(center, "Button1保存").PerformClick())
            center.Close()
        End Using
        Assert.Equal("西湖路2号", DatabaseHelper.GetDataTable("select * from 公司信息").Rows(0)("公司地址"))
    End Sub

End Class
