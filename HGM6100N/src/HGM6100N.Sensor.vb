''' <summary>
''' The three sensor pages (temperature, pressure, level): the type in 1000[81 + kind], the user
''' curve in 1106[kind * 16 ..]: eight X values (a tenth of the register) then eight Y values.
''' </summary>
Partial Public Class HGM6100N

    ''' <summary>
    ''' kind indexes the three lists as temperature 0, pressure 1 and level 2, and any other value
    ''' throws. Chinese and Traditional get their own lists, and every other language gets the
    ''' English ones.
    ''' </summary>
    Public Overrides Function SensorTypeNames(ByVal kind As Integer) As String()
        Dim lists()() As String
        If Language = _Language.Chinese Then
            lists = New String()() {ParaSet_6100N.Temperature_C, ParaSet_6100N.Pressure_C, ParaSet_6100N.Level_C}
        ElseIf Language = _Language.Traditional Then
            lists = New String()() {ParaSet_6100N.Temperature_TW, ParaSet_6100N.Pressure_TW, ParaSet_6100N.Level_TW}
        Else
            lists = New String()() {ParaSet_6100N.Temperature_E, ParaSet_6100N.Pressure_E, ParaSet_6100N.Level_E}
        End If
        Return lists(kind)
    End Function

    Public Overrides Sub ReadSensorCurve(ByVal kind As Integer, ByRef type As Integer, ByVal x() As Integer, ByVal y() As Integer)
        ' The type sits at entry 81 + kind of block 1000, so kind 1 (pressure) reads entry 82.
        type = Define_6100N.BigConfig_1000.ConfigList(81 + kind).IndataValue
        For i As Integer = 0 To 7
            ' X is stored at ten times its value and integer division truncates it, so a register
            ' of 1234 reads as 123. For kind 2, X comes from entries 32-39 and Y from 40-47.
            x(i) = Define_6100N.BigConfig_1106.ConfigList(kind * 16 + i).IndataValue \ 10
            y(i) = Define_6100N.BigConfig_1106.ConfigList(kind * 16 + 8 + i).IndataValue
        Next
    End Sub

    Public Overrides Sub WriteSensorCurve(ByVal kind As Integer, ByVal type As Integer, ByVal x() As Integer, ByVal y() As Integer)
        Define_6100N.BigConfig_1000.ConfigList(81 + kind).IndataValue = type
        ' When the type has a fixed curve, only the type is stored and the caller's x and y are
        ' ignored. The default points go into throwaway arrays, so they are never written to block
        ' 1106.
        If Me.DefaultSensorCurve(kind, type, New Integer(7) {}, New Integer(7) {}) Then Exit Sub
        For i As Integer = 0 To 7
            ' Multiplying by 10 makes ReadSensorCurve's \ 10 return the same x.
            Define_6100N.BigConfig_1106.ConfigList(kind * 16 + i).IndataValue = x(i) * 10
            Define_6100N.BigConfig_1106.ConfigList(kind * 16 + 8 + i).IndataValue = y(i)
        Next
    End Sub

    ''' <summary>The fixed curves of Mod_SersorPoint, for the sensors named in the type list (02-08, 13).</summary>
    Public Overrides Function DefaultSensorCurve(ByVal kind As Integer, ByVal type As Integer, ByVal x() As Integer, ByVal y() As Integer) As Boolean
        ' kind picks one of three tables: row 0 holds X strings and row 1 Y strings, one column
        ' per type.
        Dim curves(,) As String = {Mod_SersorPoint.Edit_TemIn_Curve, Mod_SersorPoint.Edit_OilIn_Curve, Mod_SersorPoint.Edit_FuelIn_Curve}(kind)
        ' Types 2-8 and 13 are accepted only if the table has that column, so type 9 returns
        ' False.
        If type < 2 Or (type > 8 And type <> 13) Or type > curves.GetUpperBound(1) Then Return False
        Dim xs() As String = curves(0, type).Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        Dim ys() As String = curves(1, type).Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        For i As Integer = 0 To 7
            ' Each string needs at least eight space-separated integers, or this throws.
            x(i) = CInt(xs(i))
            y(i) = CInt(ys(i))
        Next
        Return True
    End Function
End Class
