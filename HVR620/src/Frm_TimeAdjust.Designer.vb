<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_TimeAdjust
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Groupbox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
        Me.RuntimeSet_Command = New System.Windows.Forms.Button()
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.RunNumSet_Command = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me._Frame2_94 = New System.Windows.Forms.GroupBox()
        Me._Run_Label_1 = New System.Windows.Forms.Label()
        Me._Run_Label_0 = New System.Windows.Forms.Label()
        Me._Label66_7 = New System.Windows.Forms.Label()
        Me._Label66_8 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Groupbox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._Frame2_94.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Groupbox3)
        Me.Panel1.Location = New System.Drawing.Point(8, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(615, 593)
        Me.Panel1.TabIndex = 161
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.HVR620.My.Resources.Resources.loading
        Me.PictureBox1.Location = New System.Drawing.Point(365, 551)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox1.TabIndex = 707
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button1.Location = New System.Drawing.Point(408, 548)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(181, 36)
        Me.Button1.TabIndex = 162
        Me.Button1.Text = "读数据"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Groupbox3
        '
        Me.Groupbox3.Controls.Add(Me.GroupBox1)
        Me.Groupbox3.Controls.Add(Me.NumericUpDown1)
        Me.Groupbox3.Controls.Add(Me.RunNumSet_Command)
        Me.Groupbox3.Controls.Add(Me.Label8)
        Me.Groupbox3.Controls.Add(Me._Frame2_94)
        Me.Groupbox3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Groupbox3.ForeColor = System.Drawing.Color.Blue
        Me.Groupbox3.Location = New System.Drawing.Point(15, 6)
        Me.Groupbox3.Name = "Groupbox3"
        Me.Groupbox3.Padding = New System.Windows.Forms.Padding(0)
        Me.Groupbox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Groupbox3.Size = New System.Drawing.Size(597, 130)
        Me.Groupbox3.TabIndex = 704
        Me.Groupbox3.TabStop = False
        Me.Groupbox3.Text = "累计运行"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown5)
        Me.GroupBox1.Controls.Add(Me.RuntimeSet_Command)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown6)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(10, 22)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(369, 54)
        Me.GroupBox1.TabIndex = 717
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "时间"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(97, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 16)
        Me.Label1.TabIndex = 714
        Me.Label1.Text = "小时"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(195, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 16)
        Me.Label2.TabIndex = 716
        Me.Label2.Text = "分钟"
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown5.Location = New System.Drawing.Point(10, 19)
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {65534, 0, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(83, 24)
        Me.NumericUpDown5.TabIndex = 713
        '
        'RuntimeSet_Command
        '
        Me.RuntimeSet_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.RuntimeSet_Command.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.RuntimeSet_Command.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RuntimeSet_Command.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RuntimeSet_Command.Location = New System.Drawing.Point(236, 17)
        Me.RuntimeSet_Command.Name = "RuntimeSet_Command"
        Me.RuntimeSet_Command.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RuntimeSet_Command.Size = New System.Drawing.Size(107, 25)
        Me.RuntimeSet_Command.TabIndex = 184
        Me.RuntimeSet_Command.Text = "设置"
        Me.RuntimeSet_Command.UseVisualStyleBackColor = True
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown6.Location = New System.Drawing.Point(147, 19)
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(42, 24)
        Me.NumericUpDown6.TabIndex = 715
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown1.Location = New System.Drawing.Point(112, 91)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {65534, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(120, 24)
        Me.NumericUpDown1.TabIndex = 186
        '
        'RunNumSet_Command
        '
        Me.RunNumSet_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.RunNumSet_Command.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.RunNumSet_Command.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RunNumSet_Command.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RunNumSet_Command.Location = New System.Drawing.Point(246, 94)
        Me.RunNumSet_Command.Name = "RunNumSet_Command"
        Me.RunNumSet_Command.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RunNumSet_Command.Size = New System.Drawing.Size(107, 25)
        Me.RunNumSet_Command.TabIndex = 185
        Me.RunNumSet_Command.Text = "设置"
        Me.RunNumSet_Command.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(20, 94)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 16)
        Me.Label8.TabIndex = 176
        Me.Label8.Text = "开机次数"
        '
        '_Frame2_94
        '
        Me._Frame2_94.Controls.Add(Me._Run_Label_1)
        Me._Frame2_94.Controls.Add(Me._Run_Label_0)
        Me._Frame2_94.Controls.Add(Me._Label66_7)
        Me._Frame2_94.Controls.Add(Me._Label66_8)
        Me._Frame2_94.Font = New System.Drawing.Font("Arial", 10.5!)
        Me._Frame2_94.ForeColor = System.Drawing.Color.Blue
        Me._Frame2_94.Location = New System.Drawing.Point(401, 14)
        Me._Frame2_94.Name = "_Frame2_94"
        Me._Frame2_94.Padding = New System.Windows.Forms.Padding(0)
        Me._Frame2_94.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_94.Size = New System.Drawing.Size(182, 109)
        Me._Frame2_94.TabIndex = 174
        Me._Frame2_94.TabStop = False
        Me._Frame2_94.Text = "当前模块"
        '
        '_Run_Label_1
        '
        Me._Run_Label_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Run_Label_1.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me._Run_Label_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._Run_Label_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Run_Label_1.Location = New System.Drawing.Point(6, 78)
        Me._Run_Label_1.Name = "_Run_Label_1"
        Me._Run_Label_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Run_Label_1.Size = New System.Drawing.Size(163, 24)
        Me._Run_Label_1.TabIndex = 190
        Me._Run_Label_1.Text = "---"
        Me._Run_Label_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Run_Label_0
        '
        Me._Run_Label_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Run_Label_0.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me._Run_Label_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._Run_Label_0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Run_Label_0.Location = New System.Drawing.Point(6, 40)
        Me._Run_Label_0.Name = "_Run_Label_0"
        Me._Run_Label_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Run_Label_0.Size = New System.Drawing.Size(163, 21)
        Me._Run_Label_0.TabIndex = 188
        Me._Run_Label_0.Text = "XX:XX:XX"
        Me._Run_Label_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label66_7
        '
        Me._Label66_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label66_7.Font = New System.Drawing.Font("Arial", 10.5!)
        Me._Label66_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label66_7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label66_7.Location = New System.Drawing.Point(6, 24)
        Me._Label66_7.Name = "_Label66_7"
        Me._Label66_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label66_7.Size = New System.Drawing.Size(163, 16)
        Me._Label66_7.TabIndex = 187
        Me._Label66_7.Text = "累计运行时间"
        Me._Label66_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label66_8
        '
        Me._Label66_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label66_8.Font = New System.Drawing.Font("Arial", 10.5!)
        Me._Label66_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label66_8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label66_8.Location = New System.Drawing.Point(6, 61)
        Me._Label66_8.Name = "_Label66_8"
        Me._Label66_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label66_8.Size = New System.Drawing.Size(163, 16)
        Me._Label66_8.TabIndex = 189
        Me._Label66_8.Text = "累计开机次数"
        Me._Label66_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Frm_TimeAdjust
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(632, 611)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_TimeAdjust"
        Me.Text = "Frm_TimeAdjust"
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Groupbox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me._Frame2_94.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents Groupbox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Public WithEvents RuntimeSet_Command As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Public WithEvents RunNumSet_Command As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents _Frame2_94 As System.Windows.Forms.GroupBox
    Public WithEvents _Run_Label_1 As System.Windows.Forms.Label
    Public WithEvents _Run_Label_0 As System.Windows.Forms.Label
    Public WithEvents _Label66_7 As System.Windows.Forms.Label
    Public WithEvents _Label66_8 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
