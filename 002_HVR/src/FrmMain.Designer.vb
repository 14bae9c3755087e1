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
        Me.btnPrinter = New System.Windows.Forms.Button()
        Me.btnCurve = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblCom
        '
        Me.lblCom.Location = New System.Drawing.Point(12, 15)
        Me.lblCom.Name = "lblCom"
        Me.lblCom.Size = New System.Drawing.Size(90, 20)
        '
        'cboCom
        '
        Me.cboCom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCom.Location = New System.Drawing.Point(108, 12)
        Me.cboCom.Name = "cboCom"
        Me.cboCom.Size = New System.Drawing.Size(140, 21)
        '
        'lblIp
        '
        Me.lblIp.Location = New System.Drawing.Point(12, 45)
        Me.lblIp.Name = "lblIp"
        Me.lblIp.Size = New System.Drawing.Size(90, 20)
        '
        'IpAddr1
        '
        Me.IpAddr1.Location = New System.Drawing.Point(108, 42)
        Me.IpAddr1.Name = "IpAddr1"
        Me.IpAddr1.Size = New System.Drawing.Size(140, 20)
        '
        'lblLanguage
        '
        Me.lblLanguage.Location = New System.Drawing.Point(12, 75)
        Me.lblLanguage.Name = "lblLanguage"
        Me.lblLanguage.Size = New System.Drawing.Size(90, 20)
        '
        'cboLanguage
        '
        Me.cboLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLanguage.Items.AddRange(New Object() {"简体中文", "English", "繁體中文"})
        Me.cboLanguage.Location = New System.Drawing.Point(108, 72)
        Me.cboLanguage.Name = "cboLanguage"
        Me.cboLanguage.Size = New System.Drawing.Size(140, 21)
        '
        'lblModule
        '
        Me.lblModule.Location = New System.Drawing.Point(12, 105)
        Me.lblModule.Name = "lblModule"
        Me.lblModule.Size = New System.Drawing.Size(90, 20)
        '
        'cboModule
        '
        Me.cboModule.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboModule.Items.AddRange(New Object() {"HVR1000", "HVR410", "HVR610", "HVR620"})
        Me.cboModule.Location = New System.Drawing.Point(108, 102)
        Me.cboModule.Name = "cboModule"
        Me.cboModule.Size = New System.Drawing.Size(140, 21)
        '
        'btnConnect
        '
        Me.btnConnect.Location = New System.Drawing.Point(108, 135)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.Size = New System.Drawing.Size(140, 26)
        '
        'lblModel
        '
        Me.lblModel.Location = New System.Drawing.Point(12, 172)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.Size = New System.Drawing.Size(236, 20)
        '
        'btnPrinter
        '
        Me.btnPrinter.Location = New System.Drawing.Point(12, 200)
        Me.btnPrinter.Name = "btnPrinter"
        Me.btnPrinter.Size = New System.Drawing.Size(115, 26)
        '
        'btnCurve
        '
        Me.btnCurve.Location = New System.Drawing.Point(133, 200)
        Me.btnCurve.Name = "btnCurve"
        Me.btnCurve.Size = New System.Drawing.Size(115, 26)
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(264, 240)
        Me.Controls.Add(Me.lblCom)
        Me.Controls.Add(Me.cboCom)
        Me.Controls.Add(Me.lblIp)
        Me.Controls.Add(Me.IpAddr1)
        Me.Controls.Add(Me.lblLanguage)
        Me.Controls.Add(Me.cboLanguage)
        Me.Controls.Add(Me.lblModule)
        Me.Controls.Add(Me.cboModule)
        Me.Controls.Add(Me.btnConnect)
        Me.Controls.Add(Me.lblModel)
        Me.Controls.Add(Me.btnPrinter)
        Me.Controls.Add(Me.btnCurve)
        Me.Name = "FrmMain"
        Me.ResumeLayout(False)
        Me.PerformLayout()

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
    Friend WithEvents btnPrinter As System.Windows.Forms.Button
    Friend WithEvents btnCurve As System.Windows.Forms.Button

End Class
