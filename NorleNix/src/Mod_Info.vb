''' <summary>
''' NorleNix's own messages (label printing and the curve library), in the three languages of
''' Common.Language. HVR and HGM6100N keep their own Info and info_Text.
''' </summary>
Module Mod_Info

    ''' <summary>
    ''' Each member's value is its position in info_Text_C, info_Text_TW and info_Text_E, so the
    ''' enum and the three arrays change together.
    ''' </summary>
    Public Enum info_Text
        请选择打印机 = 0
        信息
        请输入曲线名称
        该点的坐标不能小于前一个坐标点
        曲线已更改是否保存
        警告
        打开文件时出错
        文件保存成功
        确定删除该曲线吗
    End Enum

    Public info_Text_C() As String = New String() {
       "请选择打印机!",
       "信息",
       "请输入曲线名称!",
       "该点的坐标不能小于前一个坐标点!",
       "曲线已更改,是否保存?",
       "警告",
       "打开文件时出错!",
       "文件保存成功!",
       "确定删除该曲线吗?"}

    Public info_Text_TW() As String = New String() {
       "請選擇打印機!",
       "信息",
       "請輸入曲綫名稱!",
       "該點的坐標不能小於前一個坐標點!",
       "曲綫已更改,是否保存?",
       "警告",
       "打開文件時出錯!",
       "文件保存成功!",
       "確定刪除該曲綫嗎?"}

    Public info_Text_E() As String = New String() {
       "Please select a printer!",
       "Info",
       "Please enter the curve name!",
       "The X of this point cannot be less than that of the point before!",
       "The curves have changed. Save them?",
       "Warn",
       "An error occurs as the document is opened!",
       "The file is saved!",
       "Delete this curve?"}

    Public Function Info(ByVal inftxt As info_Text) As String
        If Common.Language = Common._Language.简体中文 Then
            Return info_Text_C(inftxt)
        ElseIf Common.Language = Common._Language.繁体中文 Then
            Return info_Text_TW(inftxt)
        Else
            Return info_Text_E(inftxt)
        End If
    End Function
End Module
