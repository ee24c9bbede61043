Namespace 恒源好用发货单打印软件
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2_设计模板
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
        Me.AxGRDesigner1 = New AxgrdesLib.AxGRDesigner()
        Me.Button1保存模板 = New System.Windows.Forms.Button()
        CType(Me.AxGRDesigner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AxGRDesigner1
        '
        Me.AxGRDesigner1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AxGRDesigner1.Location = New System.Drawing.Point(0, 0)
        Me.AxGRDesigner1.Name = "AxGRDesigner1"
        Me.AxGRDesigner1.Size = New System.Drawing.Size(920, 498)
        Me.AxGRDesigner1.TabIndex = 0
        '
        'Button1保存模板
        '
        Me.Button1保存模板.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1保存模板.Location = New System.Drawing.Point(780, 508)
        Me.Button1保存模板.Name = "Button1保存模板"
        Me.Button1保存模板.Size = New System.Drawing.Size(136, 32)
        Me.Button1保存模板.TabIndex = 1
        Me.Button1保存模板.Text = "保存模板"
        Me.Button1保存模板.UseVisualStyleBackColor = True
        '
        'Form2_设计模板
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(920, 550)
        Me.Controls.Add(Me.AxGRDesigner1)
        Me.Controls.Add(Me.Button1保存模板)
        Me.Name = "Form2_设计模板"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "设计模板"
        CType(Me.AxGRDesigner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents AxGRDesigner1 As AxgrdesLib.AxGRDesigner
    Friend WithEvents Button1保存模板 As System.Windows.Forms.Button
End Class
End Namespace
