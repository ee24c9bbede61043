Imports System.Drawing.Drawing2D
Imports System.Data.OleDb
Imports System.Management
Imports System.Web
Imports App.Interop
Namespace 恒源好用发货单打印软件
Public Class Form2_打印单据

    Public 模板地址 As String = ""
    Public sql语句 As String = ""
    Public 模板sql语句 As String = ""
    Public 订单ID As Integer = 0

    Private mp_report As grproLib.GridppReport = New grproLib.GridppReportClass

    Public 送货日期 As New Date
    Public 制表日期 As New Date
    Public 单号 As String = ""
    Public 收货地址 As String = ""
    Public 收货人 As String = ""
    Public 电话 As String = ""
    Public 客户id As String = ""
    Public 客户编码 As String = ""
    Public 客户名称 As String = ""
    Public 联系人 As String = ""
    Public 手机 As String = ""
    Public 传真 As String = ""
    Public 业务员 As String = ""
    Public 合同编号 As String = ""
    Public 结账方式 As String = ""
    Public 送货车 As String = ""
    Public 备注 As String = ""
    Public 备注1 As String = ""
    Public 备注2 As String = ""
    Public 备注3 As String = ""
    Public 备注4 As String = ""
    Public 备注5 As String = ""
    Public 备注6 As String = ""
    Public 制表人 As String = ""
    Public 订单状态 As String = ""
    Public 统计数量 As String = ""
    Public 统计总额 As String = ""
    Public 运费 As String = ""
    Public 优惠 As String = ""
    Public 优惠后总额 As String = ""

    Private 公司名称, 公司简称, 公司地址, 公司邮编, 公司电话, 公司资料7, 公司资料8, 公司资料9, 公司资料10, 公司资料16, 公司资料11, 公司资料12, 公司资料13, 公司资料14, 公司资料15, 公司Logo As Object

    Private 视图模式 As String = ProcessMemory.DecryptString(29100)

    Private Sub Button1设计模板_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1设计模板.Click
        Try
            Dim f As New Form2_设计模板
            f.模板地址 = 模板地址
            f.ShowDialog()
        Catch ex As Exception
            AppConfig.HandleException(ex)
        End Try
    End Sub

    Public Sub 读取公司资料()
        Try
            Dim dt As DataTable = DatabaseHelper.GetDataTable("select * from 公司信息")
            If (dt.Rows.Count > 0) Then
                公司名称 = dt.Rows(0).Item("公司名称").ToString()
                公司简称 = dt.Rows(0).Item("公司简称").ToString()
                公司地址 = dt.Rows(0).Item("公司地址").ToString()
                公司邮编 = dt.Rows(0).Item("公司邮编").ToString()
                公司电话 = dt.Rows(0).Item("公司电话").ToString()
                公司Logo = dt.Rows(0).Item("公司Logo").ToString()
                公司资料7 = dt.Rows(0).Item(ProcessMemory.DecryptString(29606)).ToString()
                公司资料8 = dt.Rows(0).Item(ProcessMemory.DecryptString(29618)).ToString()
                公司资料9 = dt.Rows(0).Item(ProcessMemory.DecryptString(29630)).ToString()
                公司资料10 = dt.Rows(0).Item(ProcessMemory.DecryptString(29642)).ToString()
                公司资料11 = dt.Rows(0).Item(ProcessMemory.DecryptString(29654)).ToString()
                公司资料12 = dt.Rows(0).Item(ProcessMemory.DecryptString(29664)).ToString()
                公司资料13 = dt.Rows(0).Item(ProcessMemory.DecryptString(29672)).ToString()
                公司资料14 = dt.Rows(0).Item(ProcessMemory.DecryptString(29684)).ToString()
                公司资料15 = dt.Rows(0).Item(ProcessMemory.DecryptString(29694)).ToString()
                公司资料16 = dt.Rows(0).Item(ProcessMemory.DecryptString(29702)).ToString()
            End If
        Catch ex As Exception
            AppConfig.HandleException(ex)
        End Try
    End Sub
    Private Sub Form2_打印单据_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Try
                读取公司资料()
            Catch ex As Exception
                AppConfig.HandleException(ex)
            End Try

            mp_report.LoadFromFile(模板地址)


            If (Not mp_report.DetailGrid Is Nothing) Then
                If (AppConfig.DatabaseType = "ACCESS") Then
                    mp_report.DetailGrid.Recordset.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Persist Security Info=False;Data Source=" & AppConfig.DatabasePath & ";Jet OLEDB:Database Password=" & AppConfig.DatabasePassword & ProcessMemory.DecryptString(29860) & AppConfig.ConnectionPart1 & ProcessMemory.DecryptString(29898) & AppConfig.ConnectionPart2 & ProcessMemory.DecryptString(29928) & AppConfig.ConnectionPart3 & ProcessMemory.DecryptString(29934)
                Else
                    mp_report.DetailGrid.Recordset.ConnectionString = DatabaseHelper.GetConnectionString()
                End If

                If (sql语句.Trim() <> "") Then
                    mp_report.DetailGrid.Recordset.QuerySQL = sql语句
                End If
            End If

            Try
                If (模板sql语句.Trim() <> "") Then

                    If (AppConfig.DatabaseType.Trim() = "ACCESS") Then
                        mp_report.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Persist Security Info=False;Data Source=" & AppConfig.DatabasePath & ";Jet OLEDB:Database Password=" & AppConfig.DatabasePassword & ProcessMemory.DecryptString(30090) & AppConfig.ConnectionPart1 & ProcessMemory.DecryptString(30128) & AppConfig.ConnectionPart2 & ProcessMemory.DecryptString(30158) & AppConfig.ConnectionPart3 & ProcessMemory.DecryptString(30164)
                    Else
                        mp_report.ConnectionString = DatabaseHelper.GetConnectionString()
                    End If

                    mp_report.QuerySQL = 模板sql语句
                End If
            Catch ex As Exception
            End Try



            If (Not mp_report.ParameterByName("订单ID") Is Nothing) Then
                mp_report.ParameterByName("订单ID").AsInteger = 订单ID
            End If

            If (Not mp_report.ControlByName("分页合计") Is Nothing) Then
                mp_report.ControlByName("分页合计").AsMemoBox.Text = 公司资料8
            End If

            If (Not mp_report.ControlByName("分页合计行") Is Nothing) Then
                mp_report.ControlByName("分页合计行").AsMemoBox.Text = 公司资料8
            End If

            If (Not mp_report.ControlByName("供应商地址") Is Nothing) Then
                mp_report.ControlByName("供应商地址").AsMemoBox.Text = 公司地址
            End If

            If (Not mp_report.ControlByName(ProcessMemory.DecryptString(30386)) Is Nothing) Then
                mp_report.ControlByName(ProcessMemory.DecryptString(30414)).AsMemoBox.Text = 公司邮编
            End If

            If (Not mp_report.ControlByName(ProcessMemory.DecryptString(30442)) Is Nothing) Then
                mp_report.ControlByName(ProcessMemory.DecryptString(30470)).AsMemoBox.Text = 公司简称
            End If

            If (Not mp_report.ControlByName(ProcessMemory.DecryptString(30498)) Is Nothing) Then
                mp_report.ControlByName(ProcessMemory.DecryptString(30526)).AsMemoBox.Text = 公司名称
            End If

            If (Not mp_report.ControlByName(ProcessMemory.DecryptString(30554)) Is Nothing) Then
                mp_report.ControlByName(ProcessMemory.DecryptString(30586)).AsMemoBox.Text = 公司电话
            End If

            If (Not mp_report.ControlByName(ProcessMemory.DecryptString(30618)) Is Nothing) Then
                mp_report.ControlByName(ProcessMemory.DecryptString(30650)).AsMemoBox.Text = 公司资料7
            End If

            If (Not mp_report.ControlByName("供应商邮编") Is Nothing) Then
                mp_report.ControlByName("供应商邮编").AsMemoBox.Text = 公司邮编
            End If

            If (Not mp_report.ControlByName("供应商简称") Is Nothing) Then
                mp_report.ControlByName("供应商简称").AsMemoBox.Text = 公司简称
            End If

            If (Not mp_report.ControlByName(ProcessMemory.DecryptString(30794)) Is Nothing) Then
                mp_report.ControlByName(ProcessMemory.DecryptString(30822)).AsMemoBox.Text = 公司资料7
            End If

            If (Not mp_report.ControlByName(ProcessMemory.DecryptString(30850)) Is Nothing) Then
                mp_report.ControlByName(ProcessMemory.DecryptString(30878)).AsMemoBox.Text = 公司资料9
            End If

            If (Not mp_report.ControlByName(ProcessMemory.DecryptString(30906)) Is Nothing) Then
                mp_report.ControlByName(ProcessMemory.DecryptString(30934)).AsMemoBox.Text = 公司资料10
            End If

            If (Not mp_report.ControlByName(ProcessMemory.DecryptString(30962)) Is Nothing) Then
                mp_report.ControlByName(ProcessMemory.DecryptString(30990)).AsMemoBox.Text = 公司资料16
            End If

            If (Not mp_report.ControlByName(ProcessMemory.DecryptString(31018)) Is Nothing) Then
                mp_report.ControlByName(ProcessMemory.DecryptString(31044)).AsMemoBox.Text = 公司资料11
            End If

            If (Not mp_report.ControlByName(ProcessMemory.DecryptString(31070)) Is Nothing) Then
                mp_report.ControlByName(ProcessMemory.DecryptString(31094)).AsMemoBox.Text = 公司资料12
            End If

            If (Not mp_report.ControlByName(ProcessMemory.DecryptString(31118)) Is Nothing) Then
                mp_report.ControlByName(ProcessMemory.DecryptString(31146)).AsMemoBox.Text = 公司资料13
            End If

            If (Not mp_report.ControlByName(ProcessMemory.DecryptString(31174)) Is Nothing) Then
                mp_report.ControlByName(ProcessMemory.DecryptString(31200)).AsMemoBox.Text = 公司资料14
            End If

            If (Not mp_report.ControlByName(ProcessMemory.DecryptString(31226)) Is Nothing) Then
                mp_report.ControlByName(ProcessMemory.DecryptString(31254)).AsMemoBox.Text = 公司资料15
            End If

            If (Not mp_report.ControlByName(ProcessMemory.DecryptString(31282)) Is Nothing) Then
                mp_report.ControlByName(ProcessMemory.DecryptString(31320)).AsPictureBox.ImageFile = AppConfig.AppDirectory & ProcessMemory.DecryptString(31358) & 公司Logo
            End If

            If (Not mp_report.ParameterByName(ProcessMemory.DecryptString(31380)) Is Nothing) Then
                mp_report.ParameterByName(ProcessMemory.DecryptString(31408)).AsString = 公司资料8
            End If

            If (Not mp_report.ParameterByName(ProcessMemory.DecryptString(31436)) Is Nothing) Then
                mp_report.ParameterByName(ProcessMemory.DecryptString(31464)).AsString = 公司资料8
            End If

            If (Not mp_report.ParameterByName(ProcessMemory.DecryptString(31492)) Is Nothing) Then
                mp_report.ParameterByName(ProcessMemory.DecryptString(31520)).AsString = 公司地址
            End If

            If (Not mp_report.ParameterByName(ProcessMemory.DecryptString(31548)) Is Nothing) Then
                mp_report.ParameterByName(ProcessMemory.DecryptString(31576)).AsString = 公司邮编
            End If

            If (Not mp_report.ParameterByName(ProcessMemory.DecryptString(31604)) Is Nothing) Then
                mp_report.ParameterByName(ProcessMemory.DecryptString(31632)).AsString = 公司简称
            End If

            If (Not mp_report.ParameterByName(ProcessMemory.DecryptString(31660)) Is Nothing) Then
                mp_report.ParameterByName(ProcessMemory.DecryptString(31688)).AsString = 公司名称
            End If

            If (Not mp_report.ParameterByName(ProcessMemory.DecryptString(31716)) Is Nothing) Then
                mp_report.ParameterByName(ProcessMemory.DecryptString(31748)).AsString = 公司电话
            End If

            If (Not mp_report.ParameterByName(ProcessMemory.DecryptString(31780)) Is Nothing) Then
                mp_report.ParameterByName(ProcessMemory.DecryptString(31812)).AsString = 公司资料7
            End If

            If (Not mp_report.ParameterByName(ProcessMemory.DecryptString(31844)) Is Nothing) Then
                mp_report.ParameterByName(ProcessMemory.DecryptString(31872)).AsString = 公司邮编
            End If

            If (Not mp_report.ParameterByName(ProcessMemory.DecryptString(31900)) Is Nothing) Then
                mp_report.ParameterByName(ProcessMemory.DecryptString(31928)).AsString = 公司简称
            End If

            If (Not mp_report.ParameterByName(ProcessMemory.DecryptString(31956)) Is Nothing) Then
                mp_report.ParameterByName(ProcessMemory.DecryptString(31984)).AsString = 公司资料7
            End If

            If (Not mp_report.ParameterByName(ProcessMemory.DecryptString(32012)) Is Nothing) Then
                mp_report.ParameterByName(ProcessMemory.DecryptString(32040)).AsString = 公司资料9
            End If

            If (Not mp_report.ParameterByName(ProcessMemory.DecryptString(32068)) Is Nothing) Then
                mp_report.ParameterByName(ProcessMemory.DecryptString(32096)).AsString = 公司资料10
            End If

            If (Not mp_report.ParameterByName(ProcessMemory.DecryptString(32124)) Is Nothing) Then
                mp_report.ParameterByName(ProcessMemory.DecryptString(32152)).AsString = 公司资料16
            End If

            If (Not mp_report.ParameterByName(ProcessMemory.DecryptString(32180)) Is Nothing) Then
                mp_report.ParameterByName(ProcessMemory.DecryptString(32206)).AsString = 公司资料11
            End If

            If (Not mp_report.ParameterByName(ProcessMemory.DecryptString(32232)) Is Nothing) Then
                mp_report.ParameterByName(ProcessMemory.DecryptString(32256)).AsString = 公司资料12
            End If

            If (Not mp_report.ParameterByName(ProcessMemory.DecryptString(32280)) Is Nothing) Then
                mp_report.ParameterByName(ProcessMemory.DecryptString(32308)).AsString = 公司资料13
            End If

            If (Not mp_report.ParameterByName(ProcessMemory.DecryptString(32336)) Is Nothing) Then
                mp_report.ParameterByName(ProcessMemory.DecryptString(32362)).AsString = 公司资料14
            End If

            If (Not mp_report.ParameterByName(ProcessMemory.DecryptString(32388)) Is Nothing) Then
                mp_report.ParameterByName(ProcessMemory.DecryptString(32416)).AsString = 公司资料15
            End If

            If (Not mp_report.ControlByName(ProcessMemory.DecryptString(32444)) Is Nothing) Then
                mp_report.ControlByName(ProcessMemory.DecryptString(32474)).AsMemoBox.Text = 优惠后总额
            End If

            If (Not mp_report.ControlByName(ProcessMemory.DecryptString(32504)) Is Nothing) Then
                mp_report.ControlByName(ProcessMemory.DecryptString(32528)).AsMemoBox.Text = 优惠
            End If

            If (Not mp_report.ControlByName(ProcessMemory.DecryptString(32552)) Is Nothing) Then
                mp_report.ControlByName(ProcessMemory.DecryptString(32576)).AsMemoBox.Text = 运费
            End If

            If (Not mp_report.ControlByName(ProcessMemory.DecryptString(32600)) Is Nothing) Then
                mp_report.ControlByName(ProcessMemory.DecryptString(32628)).AsMemoBox.Text = 统计总额
            End If

            If (Not mp_report.ControlByName(ProcessMemory.DecryptString(32656)) Is Nothing) Then
                mp_report.ControlByName(ProcessMemory.DecryptString(32684)).AsMemoBox.Text = 统计数量
            End If

            If (Not mp_report.ControlByName(ProcessMemory.DecryptString(32712)) Is Nothing) Then
                mp_report.ControlByName(ProcessMemory.DecryptString(32740)).AsMemoBox.Text = 订单状态
            End If

            If (Not mp_report.ControlByName(ProcessMemory.DecryptString(32768)) Is Nothing) Then
                mp_report.ControlByName(ProcessMemory.DecryptString(32794)).AsMemoBox.Text = 制表人
            End If

            If (Not mp_report.ControlByName("订单日期") Is Nothing) Then
                mp_report.ControlByName("订单日期").AsMemoBox.Text = 制表日期.ToString("yyyy-MM-dd")
            End If

            If (Not mp_report.ControlByName("制表日期") Is Nothing) Then
                mp_report.ControlByName("制表日期").AsMemoBox.Text = 制表日期.ToString("yyyy-MM-dd HH:mm:ss")
            End If

            If (Not mp_report.ControlByName("备注1") Is Nothing) Then
                mp_report.ControlByName("备注1").AsMemoBox.Text = 备注1
            End If

            If (Not mp_report.ControlByName("备注2") Is Nothing) Then
                mp_report.ControlByName("备注2").AsMemoBox.Text = 备注2
            End If

            If (Not mp_report.ControlByName("备注3") Is Nothing) Then
                mp_report.ControlByName("备注3").AsMemoBox.Text = 备注3
            End If

            If (Not mp_report.ControlByName("备注4") Is Nothing) Then
                mp_report.ControlByName("备注4").AsMemoBox.Text = 备注4
            End If

            If (Not mp_report.ControlByName("备注5") Is Nothing) Then
                mp_report.ControlByName("备注5").AsMemoBox.Text = 备注5
            End If

            If (Not mp_report.ControlByName("备注6") Is Nothing) Then
                mp_report.ControlByName("备注6").AsMemoBox.Text = 备注6
            End If

            If (Not mp_report.ControlByName("备注") Is Nothing) Then
                mp_report.ControlByName("备注").AsMemoBox.Text = 备注
            End If

            If (Not mp_report.ControlByName("送货车") Is Nothing) Then
                mp_report.ControlByName("送货车").AsMemoBox.Text = 送货车
            End If

            If (Not mp_report.ControlByName("结账方式") Is Nothing) Then
                mp_report.ControlByName("结账方式").AsMemoBox.Text = 结账方式
            End If

            If (Not mp_report.ControlByName("合同编号") Is Nothing) Then
                mp_report.ControlByName("合同编号").AsMemoBox.Text = 合同编号
            End If

            If (Not mp_report.ControlByName("业务员") Is Nothing) Then
                mp_report.ControlByName("业务员").AsMemoBox.Text = 业务员
            End If

            If (Not mp_report.ControlByName("传真") Is Nothing) Then
                mp_report.ControlByName("传真").AsMemoBox.Text = 传真
            End If

            If (Not mp_report.ControlByName("手机") Is Nothing) Then
                mp_report.ControlByName("手机").AsMemoBox.Text = 手机
            End If

            If (Not mp_report.ControlByName("联系人") Is Nothing) Then
                mp_report.ControlByName("联系人").AsMemoBox.Text = 联系人
            End If

            If (Not mp_report.ControlByName("客户名称") Is Nothing) Then
                mp_report.ControlByName("客户名称").AsMemoBox.Text = 客户名称
            End If

            If (Not mp_report.ControlByName("客户编码") Is Nothing) Then
                mp_report.ControlByName("客户编码").AsMemoBox.Text = 客户编码
            End If

            If (Not mp_report.ControlByName("送货日期") Is Nothing) Then
                mp_report.ControlByName("送货日期").AsMemoBox.Text = 送货日期.ToString("yyyy-MM-dd")
            End If

            If (Not mp_report.ControlByName("提货日期") Is Nothing) Then
                mp_report.ControlByName("提货日期").AsMemoBox.Text = 送货日期.ToString("yyyy-MM-dd")
            End If

            If (Not mp_report.ControlByName("订单号") Is Nothing) Then
                mp_report.ControlByName("订单号").AsMemoBox.Text = 单号
            End If

            If (Not mp_report.ControlByName("收货地址") Is Nothing) Then
                mp_report.ControlByName("收货地址").AsMemoBox.Text = 收货地址
            End If

            If (Not mp_report.ControlByName("收货地址") Is Nothing) Then
                mp_report.ControlByName("收货地址").AsMemoBox.Text = 收货地址
            End If

            If (Not mp_report.ControlByName("收货人") Is Nothing) Then
                mp_report.ControlByName("收货人").AsMemoBox.Text = 收货人
            End If

            If (Not mp_report.ControlByName("电话") Is Nothing) Then
                mp_report.ControlByName("电话").AsMemoBox.Text = 电话
            End If

            If (Not mp_report.ControlByName("客户id") Is Nothing) Then
                mp_report.ControlByName("客户id").AsMemoBox.Text = 客户id
            End If



            If (Not mp_report.ParameterByName("优惠后总额") Is Nothing) Then
                mp_report.ParameterByName("优惠后总额").AsString = 优惠后总额
            End If

            If (Not mp_report.ParameterByName("优惠") Is Nothing) Then
                mp_report.ParameterByName("优惠").AsString = 优惠
            End If

            If (Not mp_report.ParameterByName("运费") Is Nothing) Then
                mp_report.ParameterByName("运费").AsString = 运费
            End If

            If (Not mp_report.ParameterByName("统计总额") Is Nothing) Then
                mp_report.ParameterByName("统计总额").AsString = 统计总额
            End If

            If (Not mp_report.ParameterByName("统计数量") Is Nothing) Then
                mp_report.ParameterByName("统计数量").AsString = 统计数量
            End If

            If (Not mp_report.ParameterByName("订单状态") Is Nothing) Then
                mp_report.ParameterByName("订单状态").AsString = 订单状态
            End If

            If (Not mp_report.ParameterByName("制表人") Is Nothing) Then
                mp_report.ParameterByName("制表人").AsString = 制表人
            End If

            If (Not mp_report.ParameterByName("制表日期") Is Nothing) Then
                mp_report.ParameterByName("制表日期").AsString = 制表日期.ToString("yyyy-MM-dd HH:mm:ss")
            End If

            If (Not mp_report.ParameterByName("订单日期") Is Nothing) Then
                mp_report.ParameterByName("订单日期").AsString = 制表日期.ToString("yyyy-MM-dd")
            End If

            If (Not mp_report.ParameterByName("备注1") Is Nothing) Then
                mp_report.ParameterByName("备注1").AsString = 备注1
            End If

            If (Not mp_report.ParameterByName("备注2") Is Nothing) Then
                mp_report.ParameterByName("备注2").AsString = 备注2
            End If

            If (Not mp_report.ParameterByName("备注3") Is Nothing) Then
                mp_report.ParameterByName("备注3").AsString = 备注3
            End If

            If (Not mp_report.ParameterByName("备注4") Is Nothing) Then
                mp_report.ParameterByName("备注4").AsString = 备注4
            End If

            If (Not mp_report.ParameterByName("备注5") Is Nothing) Then
                mp_report.ParameterByName("备注5").AsString = 备注5
            End If

            If (Not mp_report.ParameterByName("备注6") Is Nothing) Then
                mp_report.ParameterByName("备注6").AsString = 备注6
            End If

            If (Not mp_report.ParameterByName("备注") Is Nothing) Then
                mp_report.ParameterByName("备注").AsString = 备注
            End If

            If (Not mp_report.ParameterByName("送货车") Is Nothing) Then
                mp_report.ParameterByName("送货车").AsString = 送货车
            End If

            If (Not mp_report.ParameterByName("结账方式") Is Nothing) Then
                mp_report.ParameterByName("结账方式").AsString = 结账方式
            End If

            If (Not mp_report.ParameterByName("合同编号") Is Nothing) Then
                mp_report.ParameterByName("合同编号").AsString = 合同编号
            End If

            If (Not mp_report.ParameterByName("业务员") Is Nothing) Then
                mp_report.ParameterByName("业务员").AsString = 业务员
            End If

            If (Not mp_report.ParameterByName("传真") Is Nothing) Then
                mp_report.ParameterByName("传真").AsString = 传真
            End If

            If (Not mp_report.ParameterByName("手机") Is Nothing) Then
                mp_report.ParameterByName("手机").AsString = 手机
            End If

            If (Not mp_report.ParameterByName("联系人") Is Nothing) Then
                mp_report.ParameterByName("联系人").AsString = 联系人
            End If

            If (Not mp_report.ParameterByName("客户名称") Is Nothing) Then
                mp_report.ParameterByName("客户名称").AsString = 客户名称
            End If

            If (Not mp_report.ParameterByName("客户编码") Is Nothing) Then
                mp_report.ParameterByName("客户编码").AsString = 客户编码
            End If

            If (Not mp_report.ParameterByName("送货日期") Is Nothing) Then
                mp_report.ParameterByName("送货日期").AsString = 送货日期.ToString("yyyy-MM-dd")
            End If

            If (Not mp_report.ParameterByName("提货日期") Is Nothing) Then
                mp_report.ParameterByName("提货日期").AsString = 送货日期.ToString("yyyy-MM-dd")
            End If

            If (Not mp_report.ParameterByName("订单号") Is Nothing) Then
                mp_report.ParameterByName("订单号").AsString = 单号
            End If

            If (Not mp_report.ParameterByName("收货地址") Is Nothing) Then
                mp_report.ParameterByName("收货地址").AsString = 收货地址
            End If

            If (Not mp_report.ParameterByName("收货地址") Is Nothing) Then
                mp_report.ParameterByName("收货地址").AsString = 收货地址
            End If

            If (Not mp_report.ParameterByName("收货人") Is Nothing) Then
                mp_report.ParameterByName("收货人").AsString = 收货人
            End If

            If (Not mp_report.ParameterByName("电话") Is Nothing) Then
                mp_report.ParameterByName("电话").AsString = 电话
            End If

            If (Not mp_report.ParameterByName("客户id") Is Nothing) Then
                mp_report.ParameterByName("客户id").AsString = 客户id
            End If

            AxGRDesigner1.Report = mp_report
            AxGRDesigner1.Reload()
            AxGRDesigner1.ViewStyle = CType(4, grdesLib.GRDesignerViewStyle)
            AxGRDesigner1.ViewMode = CType(4, grdesLib.GRDesignerViewMode)

        Catch ex As Exception
            AppConfig.HandleException(ex)
        End Try
    End Sub

    Public Sub 档()
        Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button1开始打印_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            mp_report.Print(True)
        Catch ex As Exception
            AppConfig.HandleException(ex)
        End Try
    End Sub

    Private Sub Form2_打印单据_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button1编辑模板_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1编辑模板.Click
        Try
            If (视图模式 = ProcessMemory.DecryptString(36164)) Then
                AxGRDesigner1.ViewStyle = CType(15, grdesLib.GRDesignerViewStyle)
                AxGRDesigner1.ViewMode = CType(1, grdesLib.GRDesignerViewMode)
                视图模式 = ProcessMemory.DecryptString(36172)
            Else
                MsgBox(ProcessMemory.DecryptString(36180))
            End If
        Catch ex As Exception
            AppConfig.HandleException(ex)
        End Try
    End Sub

    Private Sub Button1保存模板_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1保存模板.Click
        Try
            If (模板地址 <> "") Then
                AxGRDesigner1.Post()
                mp_report.SaveToFile(模板地址)
                MsgBox(ProcessMemory.DecryptString(36198))
            End If
        Catch ex As Exception
            AppConfig.HandleException(ex)
        End Try
    End Sub

    Private Sub Button1打印预览_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1打印预览.Click
        Try
            If (视图模式 = ProcessMemory.DecryptString(36214)) Then
                AxGRDesigner1.ViewStyle = CType(4, grdesLib.GRDesignerViewStyle)
                AxGRDesigner1.ViewMode = CType(4, grdesLib.GRDesignerViewMode)
                视图模式 = ProcessMemory.DecryptString(36222)
            Else
                MsgBox(ProcessMemory.DecryptString(36230))
            End If
        Catch ex As Exception
            AppConfig.HandleException(ex)
        End Try
    End Sub

    Private Sub Button1开始打印_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1开始打印.Click
        Try
            mp_report.Print(True)
        Catch ex As Exception
            AppConfig.HandleException(ex)
        End Try
    End Sub

    Private Sub Button1参数中心_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1参数中心.Click
        Try
            Dim f As New Form2_打印单据参数
            f.Show()
        Catch ex As Exception

        End Try
    End Sub
End Class
End Namespace
