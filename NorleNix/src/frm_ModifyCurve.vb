''' <summary>
''' Edits the curve held in selectCurve through a name box, a type combo and eight X/Y spin-box
''' pairs, all filled from that curve on load. On confirm it rejects an empty name or X values that
''' decrease. Otherwise it writes the values back both to the curve's XML nodes and to PointXY. If
''' the type changed, it moves the curve node under the matching Curve/TempCurve, PressCurve or
''' LevelCurve parent of xmlDoc. Pressing Enter walks from a point's X to its Y, then to the next
''' point's X. The caller reads DialogResult Yes or No to learn which button closed the form.
''' </summary>
Public Class frm_ModifyCurve
    ''' <summary>
    ''' numsX(i) and numsY(i) together form point i. Designer boxes 1 to 8 hold X and boxes 9 to 16
    ''' hold Y, and the key handlers rely on this numbering.
    ''' </summary>
    Dim numsX(), numsY() As NumericUpDown
    Private Sub frm_ModifyCurve_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        numsX = New NumericUpDown() {NumericUpDown1, NumericUpDown2, NumericUpDown3, NumericUpDown4, NumericUpDown5, NumericUpDown6, NumericUpDown7, NumericUpDown8}
        numsY = New NumericUpDown() {NumericUpDown9, NumericUpDown10, NumericUpDown11, NumericUpDown12, NumericUpDown13, NumericUpDown14, NumericUpDown15, NumericUpDown16}
        If Language = _Language.简体中文 Then
            ComboBox1.Items.AddRange(CurveType_C)
        ElseIf Language = _Language.繁体中文 Then
            ComboBox1.Items.AddRange(CurveType_TW)
        Else
            ComboBox1.Items.AddRange(CurveType_E)
        End If
        Linguister()
        TextBox1.Text = selectCurve.CurveNameNode.InnerText.ToString
        ComboBox1.SelectedIndex = CInt(selectCurve.CurveType)

        Dim index As Byte = 0
        ' Exactly eight points are read, so PointXY needs at least eight entries. Assigning Value
        ' throws if a coordinate lies outside that box's Minimum to Maximum range.
        For index = 0 To 7
            numsX(index).Value = selectCurve.PointXY(index).X
            numsY(index).Value = selectCurve.PointXY(index).Y
        Next
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.DialogResult = Windows.Forms.DialogResult.No
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim tempNode As Xml.XmlNode
        Dim Value As Byte = 0
        If Trim(TextBox1.Text) = "" Then
            MsgBox(Info(info_Text.请输入曲线名称), MsgBoxStyle.Information, Info(info_Text.信息))
            Exit Sub
        End If
        ' Equal neighbours pass the check. For example, X = 10, 10, 20 is accepted, but 10, 5
        ' stops at the second box and focuses it.
        For index As Byte = 1 To numsX.Length - 1
            If numsX(index).Value < numsX(index - 1).Value Then
                MsgBox(Info(info_Text.该点的坐标不能小于前一个坐标点), MsgBoxStyle.Information, Info(info_Text.信息))
                numsX(index).Focus()
                Exit Sub
            End If
        Next
        selectCurve.CurveNameNode.InnerText = Trim(TextBox1.Text)

        ' Child nodes pair with points in document order. Children past the eighth are left
        ' unchanged. With fewer than eight children, the trailing points are written neither to
        ' the XML nor to PointXY. Decimal values are rounded by CInt before being stored as
        ' "(x,y)".
        For Each tempNode In selectCurve.CurvePointNode.ChildNodes
            If Value > (numsX.Length - 1) Then
                Exit For
            End If
            tempNode.InnerText = "(" & CInt(numsX(Value).Value) & "," & CInt(numsY(Value).Value) & ")"
            selectCurve.PointXY(Value).X = CInt(numsX(Value).Value)
            selectCurve.PointXY(Value).Y = CInt(numsY(Value).Value)
            Value += 1
        Next

        ''选择的曲线类型改变
        If selectCurve.CurveType <> ComboBox1.SelectedIndex Then
            ' The node is detached from its current type parent before being appended under the
            ' new parent. An index outside 0 to 2 would leave it detached.
            selectCurve.CurveTypeNode.RemoveChild(selectCurve.CurveNode)
            Select Case ComboBox1.SelectedIndex
                Case 0
                    GetNode(xmlDoc, "Curve/TempCurve").AppendChild(selectCurve.CurveNode)
                Case 1
                    GetNode(xmlDoc, "Curve/PressCurve").AppendChild(selectCurve.CurveNode)
                Case 2
                    GetNode(xmlDoc, "Curve/LevelCurve").AppendChild(selectCurve.CurveNode)
            End Select
        End If
        Me.DialogResult = Windows.Forms.DialogResult.Yes
        ifTipSave = True
        Me.Close()
    End Sub
    
    '回车键将光标跳向该点的Y值
    Private Sub NumericUpDown1_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDown1.KeyUp, NumericUpDown2.KeyUp, NumericUpDown3.KeyUp, _
    NumericUpDown4.KeyUp, NumericUpDown5.KeyUp, NumericUpDown6.KeyUp, NumericUpDown7.KeyUp, NumericUpDown8.KeyUp
        If e.KeyCode = 13 Then
            Dim aa As Byte
            ' The last character of the name, minus 1, gives the index; NumericUpDown3 gives 2.
            ' This works only because the X boxes are numbered with a single digit.
            aa = CInt(Microsoft.VisualBasic.Right(CType(sender, NumericUpDown).Name, 1) - 1)
            numsY(aa).Focus()
            ' The selection length is the digit count of the value, so 250 selects three
            ' characters.
            numsY(aa).Select(0, Len(numsY(aa).Value))
        End If
    End Sub


    '回车键将光标跳向下一个点的X值
    Private Sub NumericUpDown9_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDown10.KeyUp, NumericUpDown11.KeyUp, NumericUpDown12.KeyUp, _
       NumericUpDown13.KeyUp, NumericUpDown14.KeyUp, NumericUpDown15.KeyUp, NumericUpDown16.KeyUp, NumericUpDown9.KeyUp
        Dim aa As Byte
        If e.KeyCode = 13 Then
            Dim NumericUpDown As NumericUpDown = CType(sender, NumericUpDown)
            ' The text after the 13-character "NumericUpDown" prefix, minus 9, gives the index.
            ' For NumericUpDown12 this is 12 - 9 = 3, so focus moves to numsX(4).
            aa = CInt(Microsoft.VisualBasic.Mid(NumericUpDown.Name, 14, Len(NumericUpDown.Name) - 13) - 9)
            ' Index 7 is the last Y box and has no next point, so Enter does nothing there.
            If aa < 7 Then
                numsX(aa + 1).Focus()
                numsX(aa + 1).Select(0, Len(numsX(aa + 1).Value))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any language other than the two Chinese variants falls through to the English captions.
    ''' </summary>
    Sub Linguister()
        If Language = _Language.简体中文 Then
            Me.Text = "修改曲线"
            Label12.Text = "曲线类型："
            Label1.Text = "曲线名称："
            Button1.Text = "确定"
            Button2.Text = "退出"
        ElseIf Language = _Language.繁体中文 Then
            Me.Text = "修改曲綫"
            Label12.Text = "曲綫類型："
            Label1.Text = "曲綫名稱："
            Button1.Text = "確定"
            Button2.Text = "退出"
        Else
            Me.Text = "Edit Curve"
            Label12.Text = "Type:"
            Label1.Text = "Name:"
            Button1.Text = "OK"
            Button2.Text = "Cancel"
        End If
    End Sub
End Class
