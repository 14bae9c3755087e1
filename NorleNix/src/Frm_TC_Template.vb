''' <summary>
''' A sensor page: the sensor type and its curve of eight (X, Y) points. The controller whose
''' pages are open (Common.Current) holds the values; the page shows them when it opens and when
''' it is enabled again (after a read or a file load), and hands every change back at once.
''' X is the sensor's reading (resistance, current or voltage), Y the value it stands for.
''' </summary>
Public Class Frm_TC_Template
    Inherits System.Windows.Forms.Form

    Public Enum eSensorType
        Temper = 0
        Pressure = 1
        Level = 2
    End Enum

    Public SensorType As eSensorType
    Protected WithEvents cboType As New ComboBox()
    Protected WithEvents dgvCurve As New DataGridView()
    Protected lblType As New Label()
    Protected WithEvents btnLibrary As New Button()
    Private showing As Boolean

    Public Sub New()
        Me.lblType.SetBounds(12, 15, 100, 20)
        Me.cboType.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cboType.SetBounds(120, 12, 260, 21)
        Me.dgvCurve.SetBounds(12, 45, 368, 246)
        Me.dgvCurve.AllowUserToAddRows = False
        Me.dgvCurve.AllowUserToDeleteRows = False
        Me.dgvCurve.RowHeadersVisible = False
        Me.dgvCurve.ColumnCount = 3
        Me.dgvCurve.Columns(0).ReadOnly = True
        Me.dgvCurve.Columns(0).HeaderText = "No."
        Me.dgvCurve.Rows.Add(8)
        For i As Integer = 0 To 7
            Me.dgvCurve.Rows(i).Cells(0).Value = i + 1
        Next
        Me.btnLibrary.SetBounds(12, 300, 120, 26)
        Me.ClientSize = New Size(400, 340)
        Me.Controls.AddRange(New Control() {Me.lblType, Me.cboType, Me.dgvCurve, Me.btnLibrary})
    End Sub

    Private Sub Frm_TC_Template_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If Common.Language = Common._Language.简体中文 Then
            Me.lblType.Text = "传感器类型"
            Me.btnLibrary.Text = "曲线库..."
            Me.dgvCurve.Columns(1).HeaderText = "X (传感器输入)"
            Me.dgvCurve.Columns(2).HeaderText = "Y (值)"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            Me.lblType.Text = "傳感器類型"
            Me.btnLibrary.Text = "曲綫庫..."
            Me.dgvCurve.Columns(1).HeaderText = "X (傳感器輸入)"
            Me.dgvCurve.Columns(2).HeaderText = "Y (值)"
        Else
            Me.lblType.Text = "Sensor Type"
            Me.btnLibrary.Text = "Curves..."
            Me.dgvCurve.Columns(1).HeaderText = "X (Sensor Input)"
            Me.dgvCurve.Columns(2).HeaderText = "Y (Value)"
        End If
        Me.ReadValue()
    End Sub

    Private Sub Frm_TC_Template_EnabledChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled Then Me.ReadValue()
    End Sub

    ''' <summary>Shows the controller's sensor type and its curve.</summary>
    Public Sub ReadValue()
        If Common.Current Is Nothing Then Exit Sub
        Dim type As Integer
        Dim x(7) As Integer, y(7) As Integer
        Me.showing = True
        Me.cboType.Items.Clear()
        Me.cboType.Items.AddRange(Common.Current.SensorTypeNames(Me.SensorType))
        Common.Current.ReadSensorCurve(Me.SensorType, type, x, y)
        If type < Me.cboType.Items.Count Then Me.cboType.SelectedIndex = type
        Me.showing = False
        Me.ShowCurve(type, x, y)
    End Sub

    ''' <summary>A type with a curve of its own shows it fixed; the other types show the user's curve.</summary>
    Private Sub ShowCurve(ByVal type As Integer, ByVal x() As Integer, ByVal y() As Integer)
        Dim fixedCurve As Boolean = Common.Current.DefaultSensorCurve(Me.SensorType, type, x, y)
        Me.showing = True
        For i As Integer = 0 To 7
            Me.dgvCurve.Rows(i).Cells(1).Value = x(i)
            Me.dgvCurve.Rows(i).Cells(2).Value = y(i)
        Next
        Me.dgvCurve.Columns(1).ReadOnly = fixedCurve
        Me.dgvCurve.Columns(2).ReadOnly = fixedCurve
        Me.btnLibrary.Enabled = Not fixedCurve
        Me.showing = False
    End Sub

    ''' <summary>Hands the shown type and curve back to the controller.</summary>
    Public Sub WriteValue()
        If Common.Current Is Nothing Or Me.showing Or Me.cboType.SelectedIndex < 0 Then Exit Sub
        Dim x(7) As Integer, y(7) As Integer
        For i As Integer = 0 To 7
            x(i) = CInt(Val(Me.dgvCurve.Rows(i).Cells(1).Value))
            y(i) = CInt(Val(Me.dgvCurve.Rows(i).Cells(2).Value))
        Next
        Common.Current.WriteSensorCurve(Me.SensorType, Me.cboType.SelectedIndex, x, y)
    End Sub

    ''' <summary>Sets the curve's points, as picked from the curve library.</summary>
    Public Sub SetPoints(ByVal points() As Point)
        For i As Integer = 0 To Math.Min(7, points.Length - 1)
            Me.dgvCurve.Rows(i).Cells(1).Value = points(i).X
            Me.dgvCurve.Rows(i).Cells(2).Value = points(i).Y
        Next
        Me.WriteValue()
    End Sub

    ''' <summary>Picks a curve from the curve library for the user curve.</summary>
    Private Sub btnLibrary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLibrary.Click
        Try
            Dim frm As New frm_SelectCurve
            If frm.ShowDialog() = DialogResult.OK AndAlso selectCurve.PointXY IsNot Nothing Then Me.SetPoints(selectCurve.PointXY)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub cboType_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboType.SelectedIndexChanged
        If Me.showing Then Exit Sub
        Dim x(7) As Integer, y(7) As Integer
        Dim type As Integer
        Common.Current.ReadSensorCurve(Me.SensorType, type, x, y)
        Me.ShowCurve(Me.cboType.SelectedIndex, x, y)
        Me.WriteValue()
    End Sub

    Private Sub dgvCurve_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvCurve.CellValueChanged
        If e.RowIndex >= 0 And e.ColumnIndex > 0 Then Me.WriteValue()
    End Sub
End Class
