<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class autoReply
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtReceiveKey = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtReplyData = New System.Windows.Forms.TextBox()
        Me.chxReplyHex = New System.Windows.Forms.CheckBox()
        Me.chxAutoReplyEnable = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "接收的数据包含"
        '
        'txtReceiveKey
        '
        Me.txtReceiveKey.Location = New System.Drawing.Point(12, 30)
        Me.txtReceiveKey.Name = "txtReceiveKey"
        Me.txtReceiveKey.Size = New System.Drawing.Size(360, 21)
        Me.txtReceiveKey.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "则回复"
        '
        'txtReplyData
        '
        Me.txtReplyData.Location = New System.Drawing.Point(12, 78)
        Me.txtReplyData.Name = "txtReplyData"
        Me.txtReplyData.Size = New System.Drawing.Size(360, 21)
        Me.txtReplyData.TabIndex = 1
        '
        'chxReplyHex
        '
        Me.chxReplyHex.AutoSize = True
        Me.chxReplyHex.Location = New System.Drawing.Point(12, 110)
        Me.chxReplyHex.Name = "chxReplyHex"
        Me.chxReplyHex.TabIndex = 2
        Me.chxReplyHex.Text = "十六进制回复"
        '
        'chxAutoReplyEnable
        '
        Me.chxAutoReplyEnable.AutoSize = True
        Me.chxAutoReplyEnable.Location = New System.Drawing.Point(200, 110)
        Me.chxAutoReplyEnable.Name = "chxAutoReplyEnable"
        Me.chxAutoReplyEnable.TabIndex = 3
        Me.chxAutoReplyEnable.Text = "启用自动回复"
        '
        'autoReply
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 141)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtReceiveKey)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtReplyData)
        Me.Controls.Add(Me.chxReplyHex)
        Me.Controls.Add(Me.chxAutoReplyEnable)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "autoReply"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "判断数据自动回复"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtReceiveKey As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtReplyData As System.Windows.Forms.TextBox
    Friend WithEvents chxReplyHex As System.Windows.Forms.CheckBox
    Friend WithEvents chxAutoReplyEnable As System.Windows.Forms.CheckBox
End Class
