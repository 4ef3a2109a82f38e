<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 更改频率范围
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.最小频点TextBox = New System.Windows.Forms.TextBox
        Me.最大频点TextBox = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "最小频点 (MHz)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(24, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "最大频点 (MHz)"
        '
        '最小频点TextBox
        '
        Me.最小频点TextBox.Location = New System.Drawing.Point(150, 21)
        Me.最小频点TextBox.Name = "最小频点TextBox"
        Me.最小频点TextBox.Size = New System.Drawing.Size(100, 21)
        Me.最小频点TextBox.TabIndex = 0
        '
        '最大频点TextBox
        '
        Me.最大频点TextBox.Location = New System.Drawing.Point(150, 53)
        Me.最大频点TextBox.Name = "最大频点TextBox"
        Me.最大频点TextBox.Size = New System.Drawing.Size(100, 21)
        Me.最大频点TextBox.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(100, 92)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 32)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "&OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        '更改频率范围
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(280, 140)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.最小频点TextBox)
        Me.Controls.Add(Me.最大频点TextBox)
        Me.Controls.Add(Me.Button1)
        Me.Name = "更改频率范围"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "更改频率范围"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents 最小频点TextBox As System.Windows.Forms.TextBox
    Friend WithEvents 最大频点TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
