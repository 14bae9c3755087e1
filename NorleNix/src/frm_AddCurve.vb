''' <summary>
''' Dialog for entering a named curve of eight (X, Y) points and adding it as a new XML element to
''' the shared document xmlDoc. On load it pairs the X and Y spin boxes into arrays, fills the type
''' list and captions for the current Language, and pre-fills the fields from selectCurve when it
''' holds a node, otherwise with blanks and zeros. Pressing Enter moves focus X1, Y1, X2, Y2 and so
''' on through the boxes. OK checks the input, builds the element, appends it under the branch for
''' the chosen type and returns Yes; Cancel returns No.
''' </summary>
Public Class frm_AddCurve

    Dim numsX() As NumericUpDown
    Dim numsY() As NumericUpDown
    Private Sub frm_AddCurve_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Index i of numsX and numsY is point i; the Enter handlers and OK both rely on this
        ' pairing, so the arrays must be filled before anything else reads them.
        numsX = {NumericUpDown1, NumericUpDown2, NumericUpDown3, NumericUpDown4, NumericUpDown5, NumericUpDown6, NumericUpDown7, NumericUpDown8}
        numsY = {NumericUpDown9, NumericUpDown10, NumericUpDown11, NumericUpDown12, NumericUpDown13, NumericUpDown14, NumericUpDown15, NumericUpDown16}
        If Language = _Language.简体中文 Then
            ComboBox1.Items.AddRange(CurveType_C)
        ElseIf Language = _Language.繁体中文 Then
            ComboBox1.Items.AddRange(CurveType_TW)
        Else
            ComboBox1.Items.AddRange(CurveType_E)
        End If
        Call Linguister()

        If selectCurve.CurveNode IsNot Nothing Then
            TextBox1.Text = selectCurve.CurveNameNode.InnerText
            ' The list position is used as the curve type, so item order in the CurveType arrays
            ' must match the Curve_Type values that OK tests.
            ComboBox1.SelectedIndex = selectCurve.CurveType
            Dim L1 As Byte = 0
            For L1 = 0 To 7
                numsX(L1).Value = selectCurve.PointXY(L1).X
                numsY(L1).Value = selectCurve.PointXY(L1).Y
            Next
        Else
            TextBox1.Text = ""
            ComboBox1.SelectedIndex = 0
            Dim L1 As Byte = 0
            For L1 = 0 To 7
                numsX(L1).Value = 0
                numsY(L1).Value = 0
            Next
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        DialogResult = Windows.Forms.DialogResult.No
        Me.Close()
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Trim(TextBox1.Text) = "" Then
            MsgBox(Info(info_Text.请输入曲线名称), MsgBoxStyle.Information, Info(info_Text.信息))
            Exit Sub
        End If
        Dim L1 As Byte = 0
        ' Equal X values pass, since only a strict decrease is rejected; with X = 0, 5, 5, 3 the
        ' check stops at the fourth box and focuses it.
        For L1 = 1 To numsX.Length - 1
            If numsX(L1).Value < numsX(L1 - 1).Value Then
                MsgBox(Info(info_Text.该点的坐标不能小于前一个坐标点), MsgBoxStyle.Information, Info(info_Text.信息))
                numsX(L1).Focus()
                Exit Sub
            End If
        Next

        Dim CurveNode As Xml.XmlNode = xmlDoc.CreateElement("CurveNode")
        Dim NameNode As Xml.XmlNode = xmlDoc.CreateElement("Name")
        Dim PointNode As Xml.XmlNode = xmlDoc.CreateElement("Point")
        Dim PointXYNode As Xml.XmlNode
        NameNode.InnerText = Trim(TextBox1.Text)
        CurveNode.AppendChild(NameNode)
        For L1 = 0 To 7
            PointXYNode = xmlDoc.CreateElement("Item")
            ' Each point is stored as text such as "(12,40)"; Convert.ToInt32 rounds any decimal
            ' spin value to the nearest integer, and exact halves go to the even integer.
            PointXYNode.InnerText = "(" & Convert.ToInt32(numsX(L1).Value) & "," & Convert.ToInt32(numsY(L1).Value) & ")"
            PointNode.AppendChild(PointXYNode)
        Next
        CurveNode.AppendChild(PointNode)
        ' The node is appended only when the index equals one of the three Curve_Type cases.
        Select Case ComboBox1.SelectedIndex
            Case Curve_Type.TempCurve
                GetNode(xmlDoc, "Curve/TempCurve").AppendChild(CurveNode)
            Case Curve_Type.PressCurve
                GetNode(xmlDoc, "Curve/PressCurve").AppendChild(CurveNode)
            Case Curve_Type.LevelCurve
                GetNode(xmlDoc, "Curve/LevelCurve").AppendChild(CurveNode)
        End Select
        DialogResult = Windows.Forms.DialogResult.Yes
        ifTipSave = True
        Me.Close()
    End Sub

    Private Sub Label12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label12.Click

    End Sub

    Private Sub NumericUpDown1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDown1.KeyUp, NumericUpDown2.KeyUp, NumericUpDown3.KeyUp, NumericUpDown4.KeyUp, NumericUpDown5.KeyUp, NumericUpDown6.KeyUp, NumericUpDown7.KeyUp, NumericUpDown8.KeyUp
        If e.KeyCode = Keys.Enter Then
            ' The last character of the name gives the point number, so NumericUpDown3 gives 3 - 1
            ' = 2 and focus moves to numsY(2), NumericUpDown11. This works because the X boxes are
            ' numbered 1 to 8.
            Dim L1 As Byte = Strings.Right(CType(sender, NumericUpDown).Name, 1) - 1
            numsY(L1).Focus()
            ' The selection covers as many characters as the value has digits, so the next typed
            ' number replaces the old one.
            numsY(L1).Select(0, Len(numsY(L1).Value))
        End If
    End Sub

    Private Sub NumericUpDown9_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDown9.KeyUp, NumericUpDown10.KeyUp, NumericUpDown11.KeyUp, NumericUpDown12.KeyUp, NumericUpDown13.KeyUp, NumericUpDown14.KeyUp, NumericUpDown15.KeyUp, NumericUpDown16.KeyUp
        If e.KeyCode = Keys.Enter Then
            Dim L1 As Byte = 0
            Dim N1 As NumericUpDown = CType(sender, NumericUpDown)
            ' The digits start at character 14, after the 13-letter prefix "NumericUpDown", so
            ' NumericUpDown12 gives 12 - 9 = 3 and focus goes to numsX(4). NumericUpDown16 gives 7
            ' and does not move focus.
            L1 = Mid(N1.Name, 14, Len(N1.Name) - 13) - 9
            If L1 < 7 Then
                numsX(L1 + 1).Focus()
                numsX(L1 + 1).Select(0, Len(numsX(L1 + 1).Value))
            End If
        End If
    End Sub


    ''' <summary>
    ''' Sets the form captions for the current Language; any value other than the two Chinese
    ''' options gets English.
    ''' </summary>
    Sub Linguister()
        If Language = _Language.简体中文 Then
            Text = "增加曲线"
            Label12.Text = "曲线类型："
            Label1.Text = "曲线名称："
            Button1.Text = "确定"
            Button2.Text = "退出"
        ElseIf Language = _Language.繁体中文 Then
            Text = "增加曲綫"
            Label12.Text = "曲綫類型："
            Label1.Text = "曲綫名稱："
            Button1.Text = "確定"
            Button2.Text = "退出"
        Else
            Text = "Add Curve"
            Label12.Text = "Type:"
            Label1.Text = "Name:"
            Button1.Text = "OK"
            Button2.Text = "Cancel"
        End If
    End Sub

End Class
