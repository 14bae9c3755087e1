<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_TimeAdjust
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
        Me.components = New System.ComponentModel.Container
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Groupbox4 = New System.Windows.Forms.GroupBox
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.RunEnergySet_Command = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me._Label66_10 = New System.Windows.Forms.Label
        Me._Run_Label_2 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Groupbox3 = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown
        Me.RuntimeSet_Command = New System.Windows.Forms.Button
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.RunNumSet_Command = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me._Frame2_94 = New System.Windows.Forms.GroupBox
        Me._Run_Label_1 = New System.Windows.Forms.Label
        Me._Run_Label_0 = New System.Windows.Forms.Label
        Me._Label66_7 = New System.Windows.Forms.Label
        Me._Label66_8 = New System.Windows.Forms.Label
        Me.Groupbox2 = New System.Windows.Forms.GroupBox
        Me._Frame2_88 = New System.Windows.Forms.GroupBox
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.TimeSet_Command = New System.Windows.Forms.Button
        Me._Label68_0 = New System.Windows.Forms.Label
        Me._Label68_1 = New System.Windows.Forms.Label
        Me._Frame2_89 = New System.Windows.Forms.GroupBox
        Me.PCTime_Command = New System.Windows.Forms.Button
        Me._Frame2_90 = New System.Windows.Forms.GroupBox
        Me._Label68_2 = New System.Windows.Forms.Label
        Me.Date_Label = New System.Windows.Forms.Label
        Me._Label68_4 = New System.Windows.Forms.Label
        Me.Time_Label = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Groupbox4.SuspendLayout()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.Groupbox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._Frame2_94.SuspendLayout()
        Me.Groupbox2.SuspendLayout()
        Me._Frame2_88.SuspendLayout()
        Me._Frame2_89.SuspendLayout()
        Me._Frame2_90.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Groupbox4)
        Me.Panel1.Controls.Add(Me.Groupbox3)
        Me.Panel1.Controls.Add(Me.Groupbox2)
        Me.Panel1.Location = New System.Drawing.Point(8, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(615, 497)
        Me.Panel1.TabIndex = 161
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.loading
        Me.PictureBox1.Location = New System.Drawing.Point(372, 453)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox1.TabIndex = 707
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button1.Location = New System.Drawing.Point(415, 450)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(181, 36)
        Me.Button1.TabIndex = 162
        Me.Button1.Text = "读数据"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Groupbox4
        '
        Me.Groupbox4.Controls.Add(Me.NumericUpDown2)
        Me.Groupbox4.Controls.Add(Me.RunEnergySet_Command)
        Me.Groupbox4.Controls.Add(Me.GroupBox5)
        Me.Groupbox4.Controls.Add(Me.Label9)
        Me.Groupbox4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Groupbox4.ForeColor = System.Drawing.Color.Blue
        Me.Groupbox4.Location = New System.Drawing.Point(7, 344)
        Me.Groupbox4.Name = "Groupbox4"
        Me.Groupbox4.Padding = New System.Windows.Forms.Padding(0)
        Me.Groupbox4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Groupbox4.Size = New System.Drawing.Size(597, 98)
        Me.Groupbox4.TabIndex = 706
        Me.Groupbox4.TabStop = False
        Me.Groupbox4.Text = "累计电能"
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown2.Location = New System.Drawing.Point(112, 36)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {90000000, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(120, 24)
        Me.NumericUpDown2.TabIndex = 712
        '
        'RunEnergySet_Command
        '
        Me.RunEnergySet_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.RunEnergySet_Command.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.RunEnergySet_Command.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RunEnergySet_Command.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RunEnergySet_Command.Location = New System.Drawing.Point(246, 36)
        Me.RunEnergySet_Command.Name = "RunEnergySet_Command"
        Me.RunEnergySet_Command.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RunEnergySet_Command.Size = New System.Drawing.Size(107, 25)
        Me.RunEnergySet_Command.TabIndex = 702
        Me.RunEnergySet_Command.Text = "设置"
        Me.RunEnergySet_Command.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me._Label66_10)
        Me.GroupBox5.Controls.Add(Me._Run_Label_2)
        Me.GroupBox5.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox5.Location = New System.Drawing.Point(401, 16)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox5.Size = New System.Drawing.Size(182, 74)
        Me.GroupBox5.TabIndex = 698
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "当前模块"
        '
        '_Label66_10
        '
        Me._Label66_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label66_10.Font = New System.Drawing.Font("Arial", 10.5!)
        Me._Label66_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label66_10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label66_10.Location = New System.Drawing.Point(6, 25)
        Me._Label66_10.Name = "_Label66_10"
        Me._Label66_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label66_10.Size = New System.Drawing.Size(153, 17)
        Me._Label66_10.TabIndex = 700
        Me._Label66_10.Text = "有功电能"
        Me._Label66_10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Run_Label_2
        '
        Me._Run_Label_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Run_Label_2.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me._Run_Label_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._Run_Label_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Run_Label_2.Location = New System.Drawing.Point(6, 42)
        Me._Run_Label_2.Name = "_Run_Label_2"
        Me._Run_Label_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Run_Label_2.Size = New System.Drawing.Size(153, 20)
        Me._Run_Label_2.TabIndex = 699
        Me._Run_Label_2.Text = "---"
        Me._Run_Label_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(19, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 16)
        Me.Label9.TabIndex = 708
        Me.Label9.Text = "有功电能"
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
        Me.Groupbox3.Location = New System.Drawing.Point(7, 210)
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
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {90000000, 0, 0, 0})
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
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {90000000, 0, 0, 0})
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
        Me._Run_Label_1.Size = New System.Drawing.Size(153, 24)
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
        Me._Run_Label_0.Size = New System.Drawing.Size(153, 21)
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
        Me._Label66_7.Size = New System.Drawing.Size(153, 16)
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
        Me._Label66_8.Size = New System.Drawing.Size(153, 16)
        Me._Label66_8.TabIndex = 189
        Me._Label66_8.Text = "累计开机次数"
        Me._Label66_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Groupbox2
        '
        Me.Groupbox2.Controls.Add(Me._Frame2_88)
        Me.Groupbox2.Controls.Add(Me._Frame2_89)
        Me.Groupbox2.Controls.Add(Me._Frame2_90)
        Me.Groupbox2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Groupbox2.ForeColor = System.Drawing.Color.Blue
        Me.Groupbox2.Location = New System.Drawing.Point(7, 4)
        Me.Groupbox2.Name = "Groupbox2"
        Me.Groupbox2.Padding = New System.Windows.Forms.Padding(0)
        Me.Groupbox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Groupbox2.Size = New System.Drawing.Size(597, 202)
        Me.Groupbox2.TabIndex = 159
        Me.Groupbox2.TabStop = False
        Me.Groupbox2.Text = "日期/时间"
        '
        '_Frame2_88
        '
        Me._Frame2_88.Controls.Add(Me.DateTimePicker2)
        Me._Frame2_88.Controls.Add(Me.DateTimePicker1)
        Me._Frame2_88.Controls.Add(Me.TimeSet_Command)
        Me._Frame2_88.Controls.Add(Me._Label68_0)
        Me._Frame2_88.Controls.Add(Me._Label68_1)
        Me._Frame2_88.Font = New System.Drawing.Font("Arial", 10.5!)
        Me._Frame2_88.ForeColor = System.Drawing.Color.Blue
        Me._Frame2_88.Location = New System.Drawing.Point(12, 24)
        Me._Frame2_88.Name = "_Frame2_88"
        Me._Frame2_88.Padding = New System.Windows.Forms.Padding(0)
        Me._Frame2_88.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_88.Size = New System.Drawing.Size(369, 98)
        Me._Frame2_88.TabIndex = 165
        Me._Frame2_88.TabStop = False
        Me._Frame2_88.Text = "设置模块日期/时间"
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker2.Location = New System.Drawing.Point(65, 57)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.ShowUpDown = True
        Me.DateTimePicker2.Size = New System.Drawing.Size(119, 24)
        Me.DateTimePicker2.TabIndex = 170
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Checked = False
        Me.DateTimePicker1.CustomFormat = ""
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(65, 22)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(119, 24)
        Me.DateTimePicker1.TabIndex = 169
        Me.DateTimePicker1.Value = New Date(2010, 7, 12, 0, 0, 0, 0)
        '
        'TimeSet_Command
        '
        Me.TimeSet_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.TimeSet_Command.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.TimeSet_Command.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TimeSet_Command.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TimeSet_Command.Location = New System.Drawing.Point(241, 37)
        Me.TimeSet_Command.Name = "TimeSet_Command"
        Me.TimeSet_Command.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TimeSet_Command.Size = New System.Drawing.Size(107, 27)
        Me.TimeSet_Command.TabIndex = 166
        Me.TimeSet_Command.Text = "设置"
        Me.TimeSet_Command.UseVisualStyleBackColor = True
        '
        '_Label68_0
        '
        Me._Label68_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label68_0.Font = New System.Drawing.Font("Arial", 10.5!)
        Me._Label68_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label68_0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label68_0.Location = New System.Drawing.Point(8, 22)
        Me._Label68_0.Name = "_Label68_0"
        Me._Label68_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label68_0.Size = New System.Drawing.Size(39, 17)
        Me._Label68_0.TabIndex = 168
        Me._Label68_0.Text = "日期"
        '
        '_Label68_1
        '
        Me._Label68_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label68_1.Font = New System.Drawing.Font("Arial", 10.5!)
        Me._Label68_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label68_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label68_1.Location = New System.Drawing.Point(8, 60)
        Me._Label68_1.Name = "_Label68_1"
        Me._Label68_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label68_1.Size = New System.Drawing.Size(39, 17)
        Me._Label68_1.TabIndex = 167
        Me._Label68_1.Text = "时间"
        '
        '_Frame2_89
        '
        Me._Frame2_89.Controls.Add(Me.PCTime_Command)
        Me._Frame2_89.Font = New System.Drawing.Font("Arial", 9.0!)
        Me._Frame2_89.ForeColor = System.Drawing.Color.Blue
        Me._Frame2_89.Location = New System.Drawing.Point(201, 127)
        Me._Frame2_89.Name = "_Frame2_89"
        Me._Frame2_89.Padding = New System.Windows.Forms.Padding(0)
        Me._Frame2_89.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_89.Size = New System.Drawing.Size(180, 64)
        Me._Frame2_89.TabIndex = 164
        Me._Frame2_89.TabStop = False
        '
        'PCTime_Command
        '
        Me.PCTime_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.PCTime_Command.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.PCTime_Command.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PCTime_Command.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PCTime_Command.Location = New System.Drawing.Point(15, 22)
        Me.PCTime_Command.Name = "PCTime_Command"
        Me.PCTime_Command.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PCTime_Command.Size = New System.Drawing.Size(151, 27)
        Me.PCTime_Command.TabIndex = 169
        Me.PCTime_Command.Text = "与电脑时间同步"
        Me.PCTime_Command.UseVisualStyleBackColor = True
        '
        '_Frame2_90
        '
        Me._Frame2_90.Controls.Add(Me._Label68_2)
        Me._Frame2_90.Controls.Add(Me.Date_Label)
        Me._Frame2_90.Controls.Add(Me._Label68_4)
        Me._Frame2_90.Controls.Add(Me.Time_Label)
        Me._Frame2_90.Font = New System.Drawing.Font("Arial", 10.5!)
        Me._Frame2_90.ForeColor = System.Drawing.Color.Blue
        Me._Frame2_90.Location = New System.Drawing.Point(401, 20)
        Me._Frame2_90.Name = "_Frame2_90"
        Me._Frame2_90.Padding = New System.Windows.Forms.Padding(0)
        Me._Frame2_90.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_90.Size = New System.Drawing.Size(182, 175)
        Me._Frame2_90.TabIndex = 159
        Me._Frame2_90.TabStop = False
        Me._Frame2_90.Text = "当前模块"
        '
        '_Label68_2
        '
        Me._Label68_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label68_2.Font = New System.Drawing.Font("Arial", 10.5!)
        Me._Label68_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label68_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label68_2.Location = New System.Drawing.Point(6, 24)
        Me._Label68_2.Name = "_Label68_2"
        Me._Label68_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label68_2.Size = New System.Drawing.Size(153, 17)
        Me._Label68_2.TabIndex = 163
        Me._Label68_2.Text = "模块日期(yyyy-mm-dd)"
        Me._Label68_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Date_Label
        '
        Me.Date_Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.Date_Label.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me.Date_Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Date_Label.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Date_Label.Location = New System.Drawing.Point(6, 52)
        Me.Date_Label.Name = "Date_Label"
        Me.Date_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Date_Label.Size = New System.Drawing.Size(153, 28)
        Me.Date_Label.TabIndex = 162
        Me.Date_Label.Text = "XXXX-XX-XX"
        Me.Date_Label.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label68_4
        '
        Me._Label68_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label68_4.Font = New System.Drawing.Font("Arial", 10.5!)
        Me._Label68_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label68_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label68_4.Location = New System.Drawing.Point(6, 103)
        Me._Label68_4.Name = "_Label68_4"
        Me._Label68_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label68_4.Size = New System.Drawing.Size(156, 17)
        Me._Label68_4.TabIndex = 161
        Me._Label68_4.Text = "模块时间(hh:mm:ss)"
        Me._Label68_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Time_Label
        '
        Me.Time_Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.Time_Label.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me.Time_Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Time_Label.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Time_Label.Location = New System.Drawing.Point(6, 126)
        Me.Time_Label.Name = "Time_Label"
        Me.Time_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Time_Label.Size = New System.Drawing.Size(153, 30)
        Me.Time_Label.TabIndex = 160
        Me.Time_Label.Text = "XX:XX:XX"
        Me.Time_Label.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Frm_TimeAdjust
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(632, 541)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_TimeAdjust"
        Me.Text = "Frm_TimeAdjust"
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Groupbox4.ResumeLayout(False)
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.Groupbox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me._Frame2_94.ResumeLayout(False)
        Me.Groupbox2.ResumeLayout(False)
        Me._Frame2_88.ResumeLayout(False)
        Me._Frame2_89.ResumeLayout(False)
        Me._Frame2_90.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents Groupbox4 As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Public WithEvents RunEnergySet_Command As System.Windows.Forms.Button
    Public WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Public WithEvents _Label66_10 As System.Windows.Forms.Label
    Public WithEvents _Run_Label_2 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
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
    Public WithEvents Groupbox2 As System.Windows.Forms.GroupBox
    Public WithEvents _Frame2_88 As System.Windows.Forms.GroupBox
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Public WithEvents TimeSet_Command As System.Windows.Forms.Button
    Public WithEvents _Label68_0 As System.Windows.Forms.Label
    Public WithEvents _Label68_1 As System.Windows.Forms.Label
    Public WithEvents _Frame2_89 As System.Windows.Forms.GroupBox
    Public WithEvents PCTime_Command As System.Windows.Forms.Button
    Public WithEvents _Frame2_90 As System.Windows.Forms.GroupBox
    Public WithEvents _Label68_2 As System.Windows.Forms.Label
    Public WithEvents Date_Label As System.Windows.Forms.Label
    Public WithEvents _Label68_4 As System.Windows.Forms.Label
    Public WithEvents Time_Label As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
