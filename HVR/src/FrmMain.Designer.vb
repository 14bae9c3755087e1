<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblCom = New System.Windows.Forms.Label()
        Me.cboCom = New System.Windows.Forms.ComboBox()
        Me.lblIp = New System.Windows.Forms.Label()
        Me.IpAddr1 = New HVR.IpAddr()
        Me.lblLanguage = New System.Windows.Forms.Label()
        Me.cboLanguage = New System.Windows.Forms.ComboBox()
        Me.lblModule = New System.Windows.Forms.Label()
        Me.cboModule = New System.Windows.Forms.ComboBox()
        Me.btnConnect = New System.Windows.Forms.Button()
        Me.lblModel = New System.Windows.Forms.Label()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.TopLable = New System.Windows.Forms.Label()
        Me.pnlMDI = New System.Windows.Forms.Panel()
        Me.pnlBottom = New System.Windows.Forms.Panel()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.pnlTop.SuspendLayout()
        Me.pnlBottom.SuspendLayout()
        Me.btnPrinter = New System.Windows.Forms.Button()
        Me.btnCurve = New System.Windows.Forms.Button()
        Me.btnRead = New System.Windows.Forms.Button()
        Me.btnWrite = New System.Windows.Forms.Button()
        Me.btnOpen = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnConvert = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'lblCom
        '
        Me.lblCom.Location = New System.Drawing.Point(12, 9)
        Me.lblCom.Name = "lblCom"
        Me.lblCom.Size = New System.Drawing.Size(70, 20)
        '
        'cboCom
        '
        Me.cboCom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCom.Location = New System.Drawing.Point(84, 6)
        Me.cboCom.Name = "cboCom"
        Me.cboCom.Size = New System.Drawing.Size(120, 21)
        '
        'lblIp
        '
        Me.lblIp.Location = New System.Drawing.Point(216, 9)
        Me.lblIp.Name = "lblIp"
        Me.lblIp.Size = New System.Drawing.Size(70, 20)
        '
        'IpAddr1
        '
        Me.IpAddr1.Location = New System.Drawing.Point(288, 6)
        Me.IpAddr1.Name = "IpAddr1"
        Me.IpAddr1.Size = New System.Drawing.Size(120, 20)
        '
        'lblLanguage
        '
        Me.lblLanguage.Location = New System.Drawing.Point(12, 39)
        Me.lblLanguage.Name = "lblLanguage"
        Me.lblLanguage.Size = New System.Drawing.Size(70, 20)
        '
        'cboLanguage
        '
        Me.cboLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLanguage.Items.AddRange(New Object() {"简体中文", "English", "繁體中文"})
        Me.cboLanguage.Location = New System.Drawing.Point(84, 36)
        Me.cboLanguage.Name = "cboLanguage"
        Me.cboLanguage.Size = New System.Drawing.Size(120, 21)
        '
        'lblModule
        '
        Me.lblModule.Location = New System.Drawing.Point(216, 39)
        Me.lblModule.Name = "lblModule"
        Me.lblModule.Size = New System.Drawing.Size(70, 20)
        '
        'cboModule
        '
        Me.cboModule.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboModule.Items.AddRange(New Object() {"HVR1000", "HVR410", "HVR610", "HVR620", "HGM6110N/NC/CAN", "HGM6120N/NC/CAN"})
        Me.cboModule.Location = New System.Drawing.Point(288, 36)
        Me.cboModule.Name = "cboModule"
        Me.cboModule.Size = New System.Drawing.Size(120, 21)
        '
        'btnConnect
        '
        Me.btnConnect.Location = New System.Drawing.Point(420, 5)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.Size = New System.Drawing.Size(100, 24)
        '
        'lblModel
        '
        Me.lblModel.Location = New System.Drawing.Point(420, 39)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.Size = New System.Drawing.Size(260, 20)
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.lblCom)
        Me.pnlTop.Controls.Add(Me.cboCom)
        Me.pnlTop.Controls.Add(Me.lblIp)
        Me.pnlTop.Controls.Add(Me.IpAddr1)
        Me.pnlTop.Controls.Add(Me.lblLanguage)
        Me.pnlTop.Controls.Add(Me.cboLanguage)
        Me.pnlTop.Controls.Add(Me.lblModule)
        Me.pnlTop.Controls.Add(Me.cboModule)
        Me.pnlTop.Controls.Add(Me.btnConnect)
        Me.pnlTop.Controls.Add(Me.lblModel)
        Me.pnlTop.Controls.Add(Me.btnPrinter)
        Me.pnlTop.Controls.Add(Me.btnCurve)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(1000, 66)
        '
        'TreeView1
        '
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Left
        Me.TreeView1.HideSelection = False
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(200, 600)
        '
        'TopLable
        '
        Me.TopLable.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopLable.Font = New System.Drawing.Font("SimSun", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TopLable.Name = "TopLable"
        Me.TopLable.Size = New System.Drawing.Size(800, 28)
        Me.TopLable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlMDI
        '
        Me.pnlMDI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMDI.Name = "pnlMDI"
        '
        'pnlBottom
        '
        Me.pnlBottom.Controls.Add(Me.ProgressBar1)
        Me.pnlBottom.Controls.Add(Me.BtnCancel)
        Me.pnlBottom.Controls.Add(Me.btnRead)
        Me.pnlBottom.Controls.Add(Me.btnWrite)
        Me.pnlBottom.Controls.Add(Me.btnOpen)
        Me.pnlBottom.Controls.Add(Me.btnSave)
        Me.pnlBottom.Controls.Add(Me.btnConvert)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(1000, 30)
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 5)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(300, 20)
        Me.ProgressBar1.Visible = False
        '
        'BtnCancel
        '
        Me.BtnCancel.Location = New System.Drawing.Point(320, 3)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(80, 24)
        Me.BtnCancel.Visible = False
        '
        'btnRead .. btnConvert: the controller's commands
        '
        Me.btnRead.SetBounds(420, 3, 100, 24)
        Me.btnRead.Name = "btnRead"
        Me.btnWrite.SetBounds(525, 3, 100, 24)
        Me.btnWrite.Name = "btnWrite"
        Me.btnOpen.SetBounds(630, 3, 100, 24)
        Me.btnOpen.Name = "btnOpen"
        Me.btnSave.SetBounds(735, 3, 100, 24)
        Me.btnSave.Name = "btnSave"
        Me.btnConvert.SetBounds(840, 3, 120, 24)
        Me.btnConvert.Name = "btnConvert"
        '
        'Timer1: the controller's work cycle
        '
        Me.Timer1.Interval = 50
        Me.Timer1.Enabled = True
        '
        'btnPrinter
        '
        Me.btnPrinter.Location = New System.Drawing.Point(700, 5)
        Me.btnPrinter.Name = "btnPrinter"
        Me.btnPrinter.Size = New System.Drawing.Size(115, 26)
        '
        'btnCurve
        '
        Me.btnCurve.Location = New System.Drawing.Point(820, 5)
        Me.btnCurve.Name = "btnCurve"
        Me.btnCurve.Size = New System.Drawing.Size(115, 26)
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.pnlMDI)
        Me.Controls.Add(Me.TopLable)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.pnlBottom)
        Me.Controls.Add(Me.pnlTop)
        Me.Name = "FrmMain"
        Me.pnlTop.ResumeLayout(False)
        Me.pnlBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblCom As System.Windows.Forms.Label
    Friend WithEvents cboCom As System.Windows.Forms.ComboBox
    Friend WithEvents lblIp As System.Windows.Forms.Label
    Friend WithEvents IpAddr1 As HVR.IpAddr
    Friend WithEvents lblLanguage As System.Windows.Forms.Label
    Friend WithEvents cboLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents lblModule As System.Windows.Forms.Label
    Friend WithEvents cboModule As System.Windows.Forms.ComboBox
    Friend WithEvents btnConnect As System.Windows.Forms.Button
    Friend WithEvents lblModel As System.Windows.Forms.Label
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents TopLable As System.Windows.Forms.Label
    Friend WithEvents pnlMDI As System.Windows.Forms.Panel
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents btnPrinter As System.Windows.Forms.Button
    Friend WithEvents btnCurve As System.Windows.Forms.Button
    Friend WithEvents btnRead As System.Windows.Forms.Button
    Friend WithEvents btnWrite As System.Windows.Forms.Button
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnConvert As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

End Class
