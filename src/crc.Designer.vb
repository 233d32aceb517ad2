<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class crc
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

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(crc))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rdbCRC32_1 = New System.Windows.Forms.RadioButton()
        Me.rdbCRC16_1 = New System.Windows.Forms.RadioButton()
        Me.rdbCRC8_1 = New System.Windows.Forms.RadioButton()
        Me.rdbSum1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rdbCRC32_2 = New System.Windows.Forms.RadioButton()
        Me.rdbCRC16_2 = New System.Windows.Forms.RadioButton()
        Me.rdbCRC8_2 = New System.Windows.Forms.RadioButton()
        Me.rdbSum2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rdbCRC32_3 = New System.Windows.Forms.RadioButton()
        Me.rdbCRC16_3 = New System.Windows.Forms.RadioButton()
        Me.rdbCRC8_3 = New System.Windows.Forms.RadioButton()
        Me.rdbSum3 = New System.Windows.Forms.RadioButton()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdbCRC32_1)
        Me.GroupBox1.Controls.Add(Me.rdbCRC16_1)
        Me.GroupBox1.Controls.Add(Me.rdbCRC8_1)
        Me.GroupBox1.Controls.Add(Me.rdbSum1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(168, 129)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "发送1区校验方式设置"
        '
        'rdbCRC32_1
        '
        Me.rdbCRC32_1.AutoSize = True
        Me.rdbCRC32_1.Location = New System.Drawing.Point(17, 84)
        Me.rdbCRC32_1.Name = "rdbCRC32_1"
        Me.rdbCRC32_1.Size = New System.Drawing.Size(53, 16)
        Me.rdbCRC32_1.TabIndex = 0
        Me.rdbCRC32_1.Text = "CRC32"
        Me.rdbCRC32_1.UseVisualStyleBackColor = True
        '
        'rdbCRC16_1
        '
        Me.rdbCRC16_1.AutoSize = True
        Me.rdbCRC16_1.Location = New System.Drawing.Point(17, 62)
        Me.rdbCRC16_1.Name = "rdbCRC16_1"
        Me.rdbCRC16_1.Size = New System.Drawing.Size(107, 16)
        Me.rdbCRC16_1.TabIndex = 0
        Me.rdbCRC16_1.Text = "CRC16 (ModBus)"
        Me.rdbCRC16_1.UseVisualStyleBackColor = True
        '
        'rdbCRC8_1
        '
        Me.rdbCRC8_1.AutoSize = True
        Me.rdbCRC8_1.Location = New System.Drawing.Point(17, 40)
        Me.rdbCRC8_1.Name = "rdbCRC8_1"
        Me.rdbCRC8_1.Size = New System.Drawing.Size(47, 16)
        Me.rdbCRC8_1.TabIndex = 0
        Me.rdbCRC8_1.Text = "CRC8"
        Me.rdbCRC8_1.UseVisualStyleBackColor = True
        '
        'rdbSum1
        '
        Me.rdbSum1.AutoSize = True
        Me.rdbSum1.Checked = True
        Me.rdbSum1.Location = New System.Drawing.Point(17, 21)
        Me.rdbSum1.Name = "rdbSum1"
        Me.rdbSum1.Size = New System.Drawing.Size(77, 16)
        Me.rdbSum1.TabIndex = 0
        Me.rdbSum1.TabStop = True
        Me.rdbSum1.Text = "sum和校验"
        Me.rdbSum1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rdbCRC32_2)
        Me.GroupBox2.Controls.Add(Me.rdbCRC16_2)
        Me.GroupBox2.Controls.Add(Me.rdbCRC8_2)
        Me.GroupBox2.Controls.Add(Me.rdbSum2)
        Me.GroupBox2.Location = New System.Drawing.Point(222, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(168, 129)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "发送2区校验方式设置"
        '
        'rdbCRC32_2
        '
        Me.rdbCRC32_2.AutoSize = True
        Me.rdbCRC32_2.Location = New System.Drawing.Point(17, 84)
        Me.rdbCRC32_2.Name = "rdbCRC32_2"
        Me.rdbCRC32_2.Size = New System.Drawing.Size(53, 16)
        Me.rdbCRC32_2.TabIndex = 0
        Me.rdbCRC32_2.Text = "CRC32"
        Me.rdbCRC32_2.UseVisualStyleBackColor = True
        '
        'rdbCRC16_2
        '
        Me.rdbCRC16_2.AutoSize = True
        Me.rdbCRC16_2.Location = New System.Drawing.Point(17, 62)
        Me.rdbCRC16_2.Name = "rdbCRC16_2"
        Me.rdbCRC16_2.Size = New System.Drawing.Size(107, 16)
        Me.rdbCRC16_2.TabIndex = 0
        Me.rdbCRC16_2.Text = "CRC16 (ModBus)"
        Me.rdbCRC16_2.UseVisualStyleBackColor = True
        '
        'rdbCRC8_2
        '
        Me.rdbCRC8_2.AutoSize = True
        Me.rdbCRC8_2.Location = New System.Drawing.Point(17, 40)
        Me.rdbCRC8_2.Name = "rdbCRC8_2"
        Me.rdbCRC8_2.Size = New System.Drawing.Size(47, 16)
        Me.rdbCRC8_2.TabIndex = 0
        Me.rdbCRC8_2.Text = "CRC8"
        Me.rdbCRC8_2.UseVisualStyleBackColor = True
        '
        'rdbSum2
        '
        Me.rdbSum2.AutoSize = True
        Me.rdbSum2.Checked = True
        Me.rdbSum2.Location = New System.Drawing.Point(17, 21)
        Me.rdbSum2.Name = "rdbSum2"
        Me.rdbSum2.Size = New System.Drawing.Size(77, 16)
        Me.rdbSum2.TabIndex = 0
        Me.rdbSum2.TabStop = True
        Me.rdbSum2.Text = "sum和校验"
        Me.rdbSum2.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rdbCRC32_3)
        Me.GroupBox3.Controls.Add(Me.rdbCRC16_3)
        Me.GroupBox3.Controls.Add(Me.rdbCRC8_3)
        Me.GroupBox3.Controls.Add(Me.rdbSum3)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 169)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(168, 129)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "发送3区校验方式设置"
        '
        'rdbCRC32_3
        '
        Me.rdbCRC32_3.AutoSize = True
        Me.rdbCRC32_3.Location = New System.Drawing.Point(17, 84)
        Me.rdbCRC32_3.Name = "rdbCRC32_3"
        Me.rdbCRC32_3.Size = New System.Drawing.Size(53, 16)
        Me.rdbCRC32_3.TabIndex = 0
        Me.rdbCRC32_3.Text = "CRC32"
        Me.rdbCRC32_3.UseVisualStyleBackColor = True
        '
        'rdbCRC16_3
        '
        Me.rdbCRC16_3.AutoSize = True
        Me.rdbCRC16_3.Location = New System.Drawing.Point(17, 62)
        Me.rdbCRC16_3.Name = "rdbCRC16_3"
        Me.rdbCRC16_3.Size = New System.Drawing.Size(107, 16)
        Me.rdbCRC16_3.TabIndex = 0
        Me.rdbCRC16_3.Text = "CRC16 (ModBus)"
        Me.rdbCRC16_3.UseVisualStyleBackColor = True
        '
        'rdbCRC8_3
        '
        Me.rdbCRC8_3.AutoSize = True
        Me.rdbCRC8_3.Location = New System.Drawing.Point(17, 40)
        Me.rdbCRC8_3.Name = "rdbCRC8_3"
        Me.rdbCRC8_3.Size = New System.Drawing.Size(47, 16)
        Me.rdbCRC8_3.TabIndex = 0
        Me.rdbCRC8_3.Text = "CRC8"
        Me.rdbCRC8_3.UseVisualStyleBackColor = True
        '
        'rdbSum3
        '
        Me.rdbSum3.AutoSize = True
        Me.rdbSum3.Checked = True
        Me.rdbSum3.Location = New System.Drawing.Point(17, 21)
        Me.rdbSum3.Name = "rdbSum3"
        Me.rdbSum3.Size = New System.Drawing.Size(77, 16)
        Me.rdbSum3.TabIndex = 0
        Me.rdbSum3.TabStop = True
        Me.rdbSum3.Text = "sum和校验"
        Me.rdbSum3.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(222, 169)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(168, 129)
        Me.TextBox1.TabIndex = 1
        '
        'crc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.ClientSize = New System.Drawing.Size(426, 336)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(434, 363)
        Me.MinimumSize = New System.Drawing.Size(434, 363)
        Me.Name = "crc"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "校验方式设置"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdbSum1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbCRC8_1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbCRC32_1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbCRC16_1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rdbCRC32_2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbCRC16_2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbCRC8_2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbSum2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rdbCRC32_3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbCRC16_3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbCRC8_3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbSum3 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
End Class
