<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_PF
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_PF))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.EditConfig_12 = New UserControl.EditConfig_
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.EditConfig_16 = New UserControl.EditConfig_
        Me.EditConfig_17 = New UserControl.EditConfig_
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.EditConfig_15 = New UserControl.EditConfig_
        Me.EditConfig_14 = New UserControl.EditConfig_
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.EditConfig_11 = New UserControl.EditConfig_
        Me.EditConfig_13 = New UserControl.EditConfig_
        Me.EditConfig_1 = New UserControl.EditConfig_
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Panel1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me.GroupBox6)
        Me.Panel1.Name = "Panel1"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Panel2)
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TextBox1)
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Controls.Add(Me.EditConfig_1)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.ForeColor = System.Drawing.Color.Black
        Me.Panel2.Name = "Panel2"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Panel7)
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.TextBox3)
        Me.Panel7.Controls.Add(Me.TextBox2)
        Me.Panel7.Controls.Add(Me.GroupBox9)
        Me.Panel7.Controls.Add(Me.GroupBox8)
        Me.Panel7.Controls.Add(Me.GroupBox7)
        Me.Panel7.Controls.Add(Me.EditConfig_13)
        Me.Panel7.Controls.Add(Me.EditConfig_12)
        resources.ApplyResources(Me.Panel7, "Panel7")
        Me.Panel7.ForeColor = System.Drawing.Color.Black
        Me.Panel7.Name = "Panel7"
        '
        'EditConfig_12
        '
        Me.EditConfig_12.CName = "下限值"
        Me.EditConfig_12.CNTScale = CType(100, Long)
        Me.EditConfig_12.CNumIncrement = 0.01
        Me.EditConfig_12.CNumMax = 1.5
        Me.EditConfig_12.CNumMin = 0.5
        Me.EditConfig_12.CNumPoint = CType(2, Short)
        Me.EditConfig_12.CNumRightMove = CType(10, Long)
        Me.EditConfig_12.CRange = "(0.50L-0.50C)"
        Me.EditConfig_12.CRangeRightMove = CType(15, Long)
        Me.EditConfig_12.CTrackMax = 150
        Me.EditConfig_12.CTrackMin = 50
        Me.EditConfig_12.CUnit = ""
        Me.EditConfig_12.CValue = CType(150, Long)
        Me.EditConfig_12.CView = "CView"
        Me.EditConfig_12.CViewStyle = UserControl.EditConfig_.CVType.CView
        resources.ApplyResources(Me.EditConfig_12, "EditConfig_12")
        Me.EditConfig_12.Name = "EditConfig_12"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.CheckBox6)
        Me.GroupBox9.Controls.Add(Me.Panel10)
        resources.ApplyResources(Me.GroupBox9, "GroupBox9")
        Me.GroupBox9.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.TabStop = False
        '
        'CheckBox6
        '
        resources.ApplyResources(Me.CheckBox6, "CheckBox6")
        Me.CheckBox6.Checked = True
        Me.CheckBox6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox6.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.EditConfig_16)
        Me.Panel10.Controls.Add(Me.EditConfig_17)
        resources.ApplyResources(Me.Panel10, "Panel10")
        Me.Panel10.ForeColor = System.Drawing.Color.Black
        Me.Panel10.Name = "Panel10"
        '
        'EditConfig_16
        '
        Me.EditConfig_16.CName = "上限电压值"
        Me.EditConfig_16.CNTScale = CType(1, Long)
        Me.EditConfig_16.CNumIncrement = 1
        Me.EditConfig_16.CNumMax = 6000
        Me.EditConfig_16.CNumMin = 0
        Me.EditConfig_16.CNumPoint = CType(0, Short)
        Me.EditConfig_16.CNumRightMove = CType(10, Long)
        Me.EditConfig_16.CRange = "(0-6000)Ω"
        Me.EditConfig_16.CRangeRightMove = CType(15, Long)
        Me.EditConfig_16.CTrackMax = 6000
        Me.EditConfig_16.CTrackMin = 0
        Me.EditConfig_16.CUnit = "Ω"
        Me.EditConfig_16.CValue = CType(50, Long)
        Me.EditConfig_16.CView = "CView"
        Me.EditConfig_16.CViewStyle = UserControl.EditConfig_.CVType.CView
        resources.ApplyResources(Me.EditConfig_16, "EditConfig_16")
        Me.EditConfig_16.Name = "EditConfig_16"
        '
        'EditConfig_17
        '
        Me.EditConfig_17.CName = "下限电压值"
        Me.EditConfig_17.CNTScale = CType(1, Long)
        Me.EditConfig_17.CNumIncrement = 1
        Me.EditConfig_17.CNumMax = 6000
        Me.EditConfig_17.CNumMin = 0
        Me.EditConfig_17.CNumPoint = CType(0, Short)
        Me.EditConfig_17.CNumRightMove = CType(10, Long)
        Me.EditConfig_17.CRange = "(0-6000)Ω"
        Me.EditConfig_17.CRangeRightMove = CType(15, Long)
        Me.EditConfig_17.CTrackMax = 6000
        Me.EditConfig_17.CTrackMin = 0
        Me.EditConfig_17.CUnit = "Ω"
        Me.EditConfig_17.CValue = CType(50, Long)
        Me.EditConfig_17.CView = "CView"
        Me.EditConfig_17.CViewStyle = UserControl.EditConfig_.CVType.CView
        resources.ApplyResources(Me.EditConfig_17, "EditConfig_17")
        Me.EditConfig_17.Name = "EditConfig_17"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.CheckBox5)
        Me.GroupBox8.Controls.Add(Me.Panel9)
        resources.ApplyResources(Me.GroupBox8, "GroupBox8")
        Me.GroupBox8.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.TabStop = False
        '
        'CheckBox5
        '
        resources.ApplyResources(Me.CheckBox5, "CheckBox5")
        Me.CheckBox5.Checked = True
        Me.CheckBox5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox5.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.EditConfig_15)
        Me.Panel9.Controls.Add(Me.EditConfig_14)
        resources.ApplyResources(Me.Panel9, "Panel9")
        Me.Panel9.ForeColor = System.Drawing.Color.Black
        Me.Panel9.Name = "Panel9"
        '
        'EditConfig_15
        '
        Me.EditConfig_15.CName = "上限电压值"
        Me.EditConfig_15.CNTScale = CType(10, Long)
        Me.EditConfig_15.CNumIncrement = 0.1
        Me.EditConfig_15.CNumMax = 10
        Me.EditConfig_15.CNumMin = -10
        Me.EditConfig_15.CNumPoint = CType(1, Short)
        Me.EditConfig_15.CNumRightMove = CType(10, Long)
        Me.EditConfig_15.CRange = "(-10.0-10.0)V"
        Me.EditConfig_15.CRangeRightMove = CType(15, Long)
        Me.EditConfig_15.CTrackMax = 100
        Me.EditConfig_15.CTrackMin = -100
        Me.EditConfig_15.CUnit = "V"
        Me.EditConfig_15.CValue = CType(50, Long)
        Me.EditConfig_15.CView = "CView"
        Me.EditConfig_15.CViewStyle = UserControl.EditConfig_.CVType.CView
        resources.ApplyResources(Me.EditConfig_15, "EditConfig_15")
        Me.EditConfig_15.Name = "EditConfig_15"
        '
        'EditConfig_14
        '
        Me.EditConfig_14.CName = "下限电压值"
        Me.EditConfig_14.CNTScale = CType(10, Long)
        Me.EditConfig_14.CNumIncrement = 0.1
        Me.EditConfig_14.CNumMax = 10
        Me.EditConfig_14.CNumMin = -10
        Me.EditConfig_14.CNumPoint = CType(1, Short)
        Me.EditConfig_14.CNumRightMove = CType(10, Long)
        Me.EditConfig_14.CRange = "(-10.0-10.0)V"
        Me.EditConfig_14.CRangeRightMove = CType(15, Long)
        Me.EditConfig_14.CTrackMax = 100
        Me.EditConfig_14.CTrackMin = -100
        Me.EditConfig_14.CUnit = "V"
        Me.EditConfig_14.CValue = CType(50, Long)
        Me.EditConfig_14.CView = "CView"
        Me.EditConfig_14.CViewStyle = UserControl.EditConfig_.CVType.CView
        resources.ApplyResources(Me.EditConfig_14, "EditConfig_14")
        Me.EditConfig_14.Name = "EditConfig_14"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.CheckBox4)
        Me.GroupBox7.Controls.Add(Me.Panel8)
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        '
        'CheckBox4
        '
        resources.ApplyResources(Me.CheckBox4, "CheckBox4")
        Me.CheckBox4.Checked = True
        Me.CheckBox4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox4.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.EditConfig_11)
        resources.ApplyResources(Me.Panel8, "Panel8")
        Me.Panel8.ForeColor = System.Drawing.Color.Black
        Me.Panel8.Name = "Panel8"
        '
        'EditConfig_11
        '
        Me.EditConfig_11.CName = "调节速率"
        Me.EditConfig_11.CNTScale = CType(100, Long)
        Me.EditConfig_11.CNumIncrement = 0.01
        Me.EditConfig_11.CNumMax = 0.99
        Me.EditConfig_11.CNumMin = 0.01
        Me.EditConfig_11.CNumPoint = CType(2, Short)
        Me.EditConfig_11.CNumRightMove = CType(10, Long)
        Me.EditConfig_11.CRange = "(0.01-0.99)/s"
        Me.EditConfig_11.CRangeRightMove = CType(15, Long)
        Me.EditConfig_11.CTrackMax = 99
        Me.EditConfig_11.CTrackMin = 1
        Me.EditConfig_11.CUnit = "/s"
        Me.EditConfig_11.CValue = CType(99, Long)
        Me.EditConfig_11.CView = "CView"
        Me.EditConfig_11.CViewStyle = UserControl.EditConfig_.CVType.CView
        resources.ApplyResources(Me.EditConfig_11, "EditConfig_11")
        Me.EditConfig_11.Name = "EditConfig_11"
        '
        'EditConfig_13
        '
        Me.EditConfig_13.CName = "上限值"
        Me.EditConfig_13.CNTScale = CType(100, Long)
        Me.EditConfig_13.CNumIncrement = 0.01
        Me.EditConfig_13.CNumMax = 1.5
        Me.EditConfig_13.CNumMin = 0.5
        Me.EditConfig_13.CNumPoint = CType(2, Short)
        Me.EditConfig_13.CNumRightMove = CType(10, Long)
        Me.EditConfig_13.CRange = "(0.50L-0.50C)"
        Me.EditConfig_13.CRangeRightMove = CType(15, Long)
        Me.EditConfig_13.CTrackMax = 150
        Me.EditConfig_13.CTrackMin = 50
        Me.EditConfig_13.CUnit = ""
        Me.EditConfig_13.CValue = CType(150, Long)
        Me.EditConfig_13.CView = "CView"
        Me.EditConfig_13.CViewStyle = UserControl.EditConfig_.CVType.CView
        resources.ApplyResources(Me.EditConfig_13, "EditConfig_13")
        Me.EditConfig_13.Name = "EditConfig_13"
        '
        'EditConfig_1
        '
        Me.EditConfig_1.CName = "PF控制"
        Me.EditConfig_1.CNTScale = CType(100, Long)
        Me.EditConfig_1.CNumIncrement = 0.01
        Me.EditConfig_1.CNumMax = 1.5
        Me.EditConfig_1.CNumMin = 0.5
        Me.EditConfig_1.CNumPoint = CType(2, Short)
        Me.EditConfig_1.CNumRightMove = CType(10, Long)
        Me.EditConfig_1.CRange = "(0.50L-0.50C)"
        Me.EditConfig_1.CRangeRightMove = CType(15, Long)
        Me.EditConfig_1.CTrackMax = 150
        Me.EditConfig_1.CTrackMin = 50
        Me.EditConfig_1.CUnit = ""
        Me.EditConfig_1.CValue = CType(150, Long)
        Me.EditConfig_1.CView = "CView"
        Me.EditConfig_1.CViewStyle = UserControl.EditConfig_.CVType.CView
        resources.ApplyResources(Me.EditConfig_1, "EditConfig_1")
        Me.EditConfig_1.Name = "EditConfig_1"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBox2, "TextBox2")
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBox3, "TextBox3")
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        '
        'Frm_PF
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_PF"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_1 As UserControl.EditConfig_
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_12 As UserControl.EditConfig_
    Friend WithEvents EditConfig_13 As UserControl.EditConfig_
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_11 As UserControl.EditConfig_
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_16 As UserControl.EditConfig_
    Friend WithEvents EditConfig_17 As UserControl.EditConfig_
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_15 As UserControl.EditConfig_
    Friend WithEvents EditConfig_14 As UserControl.EditConfig_
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox

End Class
