Imports System.Xml

''' <summary>
''' The curve library that frm_SelectCurve, frm_AddCurve and frm_ModifyCurve share: the curve
''' file open (CurveFileName, its document xmlDoc, ifTipSave while it has unsaved changes) and the
''' curve last picked (selectCurve). The file holds a group a curve type, eight points a curve:
''' &lt;Curve&gt;&lt;TempCurve|PressCurve|LevelCurve&gt;&lt;CurveNode&gt;&lt;Name&gt;..&lt;/Name&gt;
''' &lt;Point&gt;&lt;Item&gt;(X,Y)&lt;/Item&gt; x8 &lt;/Point&gt;&lt;/CurveNode&gt;..
''' </summary>
Public Module Mod_Curve
    Public xmlDoc As XmlDocument
    Public CurveFileName As String = ""
    Public ifTipSave As Boolean
    Public selectCurve As CurveInfo

    ''' <summary>The groups of the file, in the order of the type names below.</summary>
    Public Enum Curve_Type
        TempCurve = 0
        PressCurve
        LevelCurve
    End Enum

    Public CurveType_C() As String = {"温度曲线", "压力曲线", "液位曲线"}
    Public CurveType_TW() As String = {"溫度曲綫", "壓力曲綫", "液位曲綫"}
    Public CurveType_E() As String = {"Temperature", "Pressure", "Level"}

    ''' <summary>One curve of xmlDoc: its nodes, its group and its eight points.</summary>
    Public Structure CurveInfo
        Public CurveNode As XmlNode
        Public CurveNameNode As XmlNode
        Public CurvePointNode As XmlNode
        Public CurveTypeNode As XmlNode
        Public CurveType As Curve_Type
        Public PointXY() As Point
    End Structure

    Public Function GetNode(ByVal doc As XmlDocument, ByVal path As String) As XmlNode
        Return doc.SelectSingleNode(path)
    End Function

    ''' <summary>
    ''' Lists the curves of doc in grid, group by group: No., type, name and points, with the
    ''' curve's CurveInfo in the row's Tag. The grid's row for new entries stays last.
    ''' </summary>
    Public Sub AddData(ByVal doc As XmlDocument, ByVal grid As DataGridView)
        grid.Rows.Clear()
        For t As Curve_Type = Curve_Type.TempCurve To Curve_Type.LevelCurve
            Dim typeNode As XmlNode = GetNode(doc, "Curve/" & t.ToString)
            If typeNode Is Nothing Then Continue For
            For Each node As XmlNode In typeNode.SelectNodes("CurveNode")
                Dim curve As New CurveInfo
                curve.CurveNode = node
                curve.CurveNameNode = node.SelectSingleNode("Name")
                curve.CurvePointNode = node.SelectSingleNode("Point")
                curve.CurveTypeNode = typeNode
                curve.CurveType = t
                ReDim curve.PointXY(7)
                Dim points As String = ""
                Dim i As Integer = 0
                For Each item As XmlNode In curve.CurvePointNode.ChildNodes
                    If i > 7 Then Exit For
                    ' "(10,20)" is the point X = 10, Y = 20.
                    Dim xy() As String = item.InnerText.Trim("("c, ")"c).Split(","c)
                    curve.PointXY(i) = New Point(CInt(Val(xy(0))), CInt(Val(xy(1))))
                    points &= item.InnerText
                    i += 1
                Next
                Dim r As Integer = grid.Rows.Add()
                grid.Rows(r).SetValues(r + 1, GetLanString(t, CurveType_C, CurveType_TW, CurveType_E), curve.CurveNameNode.InnerText, points)
                grid.Rows(r).Tag = curve
            Next
        Next
    End Sub
End Module
