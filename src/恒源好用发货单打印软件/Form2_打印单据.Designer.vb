Namespace 恒源好用发货单打印软件
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2_打印单据
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2_打印单据))
        Me.Button1设计模板 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button1编辑模板 = New System.Windows.Forms.Button()
        Me.Button1开始打印 = New System.Windows.Forms.Button()
        Me.Button1打印预览 = New System.Windows.Forms.Button()
        Me.Button1保存模板 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.AxGRDesigner1 = New AxgrdesLib.AxGRDesigner()
        Me.Button1参数中心 = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        CType(Me.AxGRDesigner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1设计模板
        '
        Me.Button1设计模板.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1设计模板.BackgroundImage = ImageResources.DesignButtonBackground()
        Me.Button1设计模板.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1设计模板.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1设计模板.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1设计模板.Location = New System.Drawing.Point(835, 3)
        Me.Button1设计模板.Name = "Button1设计模板"
        Me.Button1设计模板.Size = New System.Drawing.Size(82, 23)
        Me.Button1设计模板.TabIndex = 2
        Me.Button1设计模板.Text = Global.App.Interop.ProcessMemory.DecryptString(29134)
        Me.Button1设计模板.UseVisualStyleBackColor = True
        Me.Button1设计模板.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackgroundImage = ImageResources.FormBackground()
        Me.Panel1.Controls.Add(Me.Button1参数中心)
        Me.Panel1.Controls.Add(Me.Button1编辑模板)
        Me.Panel1.Controls.Add(Me.Button1开始打印)
        Me.Panel1.Controls.Add(Me.Button1打印预览)
        Me.Panel1.Controls.Add(Me.Button1保存模板)
        Me.Panel1.Controls.Add(Me.Button1设计模板)
        Me.Panel1.Location = New System.Drawing.Point(0, 504)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(920, 45)
        Me.Panel1.TabIndex = 1
        '
        'Button1编辑模板
        '
        Me.Button1编辑模板.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1编辑模板.BackgroundImage = ImageResources.ButtonBackground()
        Me.Button1编辑模板.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1编辑模板.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1编辑模板.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1编辑模板.Image = ImageResources.EditIcon()
        Me.Button1编辑模板.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1编辑模板.Location = New System.Drawing.Point(187, 1)
        Me.Button1编辑模板.Name = "Button1编辑模板"
        Me.Button1编辑模板.Size = New System.Drawing.Size(136, 42)
        Me.Button1编辑模板.TabIndex = 12
        Me.Button1编辑模板.Text = Global.App.Interop.ProcessMemory.DecryptString(29188)
        Me.Button1编辑模板.UseVisualStyleBackColor = True
        '
        'Button1开始打印
        '
        Me.Button1开始打印.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1开始打印.BackgroundImage = ImageResources.ButtonBackground()
        Me.Button1开始打印.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1开始打印.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1开始打印.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1开始打印.Image = ImageResources.PrintIcon()
        Me.Button1开始打印.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1开始打印.Location = New System.Drawing.Point(598, 1)
        Me.Button1开始打印.Name = "Button1开始打印"
        Me.Button1开始打印.Size = New System.Drawing.Size(136, 42)
        Me.Button1开始打印.TabIndex = 11
        Me.Button1开始打印.Text = Global.App.Interop.ProcessMemory.DecryptString(29232)
        Me.Button1开始打印.UseVisualStyleBackColor = True
        '
        'Button1打印预览
        '
        Me.Button1打印预览.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1打印预览.BackgroundImage = ImageResources.ButtonBackground()
        Me.Button1打印预览.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1打印预览.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1打印预览.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1打印预览.Image = ImageResources.PreviewIcon()
        Me.Button1打印预览.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1打印预览.Location = New System.Drawing.Point(461, 1)
        Me.Button1打印预览.Name = "Button1打印预览"
        Me.Button1打印预览.Size = New System.Drawing.Size(136, 42)
        Me.Button1打印预览.TabIndex = 10
        Me.Button1打印预览.Text = Global.App.Interop.ProcessMemory.DecryptString(29276)
        Me.Button1打印预览.UseVisualStyleBackColor = True
        '
        'Button1保存模板
        '
        Me.Button1保存模板.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1保存模板.BackgroundImage = ImageResources.ButtonBackground()
        Me.Button1保存模板.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1保存模板.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1保存模板.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1保存模板.Image = ImageResources.SaveIcon()
        Me.Button1保存模板.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1保存模板.Location = New System.Drawing.Point(324, 1)
        Me.Button1保存模板.Name = "Button1保存模板"
        Me.Button1保存模板.Size = New System.Drawing.Size(136, 42)
        Me.Button1保存模板.TabIndex = 9
        Me.Button1保存模板.Text = Global.App.Interop.ProcessMemory.DecryptString(29320)
        Me.Button1保存模板.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.Panel4.Location = New System.Drawing.Point(585, 480)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(332, 21)
        Me.Panel4.TabIndex = 7
        '
        'AxGRDesigner1
        '
        Me.AxGRDesigner1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AxGRDesigner1.Enabled = True
        Me.AxGRDesigner1.Location = New System.Drawing.Point(0, 0)
        Me.AxGRDesigner1.Name = "AxGRDesigner1"
        Me.AxGRDesigner1.OcxState = CType(resources.GetObject("AxGRDesigner1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxGRDesigner1.Size = New System.Drawing.Size(920, 498)
        Me.AxGRDesigner1.TabIndex = 6
        '
        'Button1参数中心
        '
        Me.Button1参数中心.BackgroundImage = ImageResources.SettingsButtonBackground()
        Me.Button1参数中心.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1参数中心.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1参数中心.ForeColor = System.Drawing.Color.Maroon
        Me.Button1参数中心.Location = New System.Drawing.Point(3, 1)
        Me.Button1参数中心.Name = "Button1参数中心"
        Me.Button1参数中心.Size = New System.Drawing.Size(75, 23)
        Me.Button1参数中心.TabIndex = 13
        Me.Button1参数中心.Text = Global.App.Interop.ProcessMemory.DecryptString(29458)
        Me.Button1参数中心.UseVisualStyleBackColor = True
        '
        'Form2_打印单据
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = ImageResources.FormBackground()
        Me.ClientSize = New System.Drawing.Size(920, 550)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.AxGRDesigner1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Form2_打印单据"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = Global.App.Interop.ProcessMemory.DecryptString(29494)
        Me.Panel1.ResumeLayout(False)
        CType(Me.AxGRDesigner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1设计模板 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents AxGRDesigner1 As AxgrdesLib.AxGRDesigner
    Friend WithEvents Button1编辑模板 As System.Windows.Forms.Button
    Friend WithEvents Button1开始打印 As System.Windows.Forms.Button
    Friend WithEvents Button1打印预览 As System.Windows.Forms.Button
    Friend WithEvents Button1保存模板 As System.Windows.Forms.Button
    Friend WithEvents Button1参数中心 As System.Windows.Forms.Button
End Class
End Namespace
