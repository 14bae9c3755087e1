Imports Xunit
Imports NorleNix

''' <summary>The HGM6100N controller as FrmMain joins it: its tree, its pages and their blocks.</summary>
Public Class HGM6100NTests

    Private Shared Function Blocks() As UShort()
        Return {HGM6100N.Define_6100N.BigConfig_1000, HGM6100N.Define_6100N.BigConfig_1106, HGM6100N.Define_6100N.BigConfig_2000, HGM6100N.Define_6100N.BigConfig_3000} _
            .SelectMany(Function(b) b.ConfigList.Select(Function(i) i.IndataValue)).ToArray()
    End Function

    <Theory>
    <InlineData(Common._Language.Chinese, "模块配置", "市电")>
    <InlineData(Common._Language.English, "Module", "Mains")>
    <InlineData(Common._Language.TW, "模塊配置", "市電")>
    Public Sub TreeFollowsLanguageAndModel(ByVal lang As Common._Language, ByVal config As String, ByVal mains As String)
        Ui(Function()
               Common.Language = lang
               Dim tv As New TreeView()
               NewController("HGM6120N/NC/CAN").LoadTree(tv)
               Assert.Equal(config, tv.Nodes("Config").Text)
               Assert.Equal(mains, tv.Nodes("Config").Nodes("Mains").Text)
               NewController("HGM6110N/NC/CAN").LoadTree(tv)
               Assert.Null(tv.Nodes("Config").Nodes("Mains"))
               Common.Language = Common._Language.Chinese
               Return 0
           End Function)
    End Sub

    ''' <summary>
    ''' A value set in a page's editor reaches its block when the page closes (one item changes,
    ''' to the raw value), and the page shows it when opened again.
    ''' </summary>
    <Theory>
    <InlineData("Engine", "EditConfig_3")>
    <InlineData("Scheduled Run", "EditConfig_1")>
    <InlineData("Scheduled Not Run", "EditConfig_1")>
    <InlineData("Gens", "EditConfig_2")>
    <InlineData("Load", "EditConfig_3")>
    <InlineData("Mains", "EditConfig_1")>
    <InlineData("Switch", "EditConfig_1")>
    <InlineData("Timer", "EditConfig_1")>
    Public Sub PageWritesItsBlockAndShowsItAgain(ByVal key As String, ByVal editor As String)
        Ui(Function()
               Dim c As HGM6100N.HGM6100N = NewController("HGM6120N/NC/CAN")
               Dim ed As UserControl.EditConfig_ = Find(Of UserControl.EditConfig_)(Open(c, key), editor)
               Dim before As UShort() = Blocks()
               Dim raw As Long = ed.CValue + If(ed.CValue + 2 <= ed.CNumMax * ed.CNTScale, 2, -2)
               ed.CValue = raw
               Common.fr.Close()
               Dim after As UShort() = Blocks()
               Dim changed = Enumerable.Range(0, after.Length).Where(Function(i) after(i) <> before(i)).ToArray()
               Assert.Single(changed)
               Assert.Equal(CUShort(raw And &HFFFF), after(changed(0)))
               Assert.Equal(raw, Find(Of UserControl.EditConfig_)(Open(c, key), editor).CValue)
               Common.fr.Close()
               Return 0
           End Function)
    End Sub

    ''' <summary>
    ''' The engine page with a stored start-attempt count outside 1 to 10 says so, and closing it
    ''' leaves the blocks as they were.
    ''' </summary>
    <Fact>
    Public Sub PageWithAStoredValueOutOfRangeLeavesTheBlocks()
        Ui(Function()
               Dim c As HGM6100N.HGM6100N = NewController("HGM6120N/NC/CAN")
               ' As after a read: an opened file leaves the flag set, and the page would read again.
               HGM6100N.Define_6100N.ReadValueFlag = False
               Dim stored As UShort = HGM6100N.Define_6100N.BigConfig_1000.ConfigList(8).IndataValue
               HGM6100N.Define_6100N.BigConfig_1000.ConfigList(8).IndataValue = 50
               Dim msgs As New List(Of String)
               Try
                   If Common.fr IsNot Nothing Then Common.fr.Close()
                   Dim before As UShort() = Blocks()
                   OkNextMessage(msgs)
                   Open(c, "Engine")
                   Common.fr.Close()
                   Assert.Equal(before, Blocks())
                   Assert.Single(msgs)
                   Assert.EndsWith(" - ReadValue() Error!", msgs(0))
               Finally
                   HGM6100N.Define_6100N.BigConfig_1000.ConfigList(8).IndataValue = stored
               End Try
               Return 0
           End Function)
    End Sub

    ''' <summary>The custom theme page keeps the chosen theme in 3000[120] and shows it again.</summary>
    <Fact>
    Public Sub UserPageWritesItsThemeAndShowsItAgain()
        Ui(Function()
               Dim c As HGM6100N.HGM6100N = NewController("HGM6110N/NC/CAN")
               Dim theme As ComboBox = Find(Of ComboBox)(Open(c, "UserPage"), "ComboBox1")
               Dim chosen As Integer = (theme.SelectedIndex + 1) Mod theme.Items.Count
               theme.SelectedIndex = chosen
               Common.fr.Close()
               Assert.Equal(CUShort(chosen), HGM6100N.Define_6100N.BigConfig_3000.ConfigList(120).IndataValue)
               Assert.Equal(chosen, Find(Of ComboBox)(Open(c, "UserPage"), "ComboBox1").SelectedIndex)
               Common.fr.Close()
               Return 0
           End Function)
    End Sub

    ''' <summary>A user curve type keeps its points in 1106; a fixed type shows its own curve.</summary>
    <Fact>
    Public Sub SensorPageKeepsTypeAndUserCurve()
        Ui(Function()
               Dim c As HGM6100N.HGM6100N = NewController("HGM6120N/NC/CAN")
               Dim page As Form = Open(c, "PressureSensor")
               Dim type As ComboBox = page.Controls.OfType(Of ComboBox)().First()
               Dim grid As DataGridView = page.Controls.OfType(Of DataGridView)().First()
               type.SelectedIndex = 1
               grid.Rows(2).Cells(1).Value = 45
               Assert.Equal(1US, HGM6100N.Define_6100N.BigConfig_1000.ConfigList(82).IndataValue)
               Assert.Equal(450US, HGM6100N.Define_6100N.BigConfig_1106.ConfigList(16 + 2).IndataValue)
               type.SelectedIndex = 2
               Assert.True(grid.Columns(1).ReadOnly)
               Assert.Equal("16", CStr(grid.Rows(1).Cells(1).Value))
               Assert.Equal(450US, HGM6100N.Define_6100N.BigConfig_1106.ConfigList(16 + 2).IndataValue)
               page.Close()
               Return 0
           End Function)
    End Sub

    ''' <summary>The editor shows the raw value scaled, within its bounds, and reports the user's changes raw.</summary>
    <Fact>
    Public Sub EditorScalesAndBounds()
        Ui(Function()
               Dim ed As New UserControl.EditConfig_() With {.CNTScale = 10, .CNumPoint = 1, .CNumMax = 20, .CNumMin = 0}
               Dim box As NumericUpDown = ed.Controls.OfType(Of NumericUpDown)().First()
               Dim changes As Integer = 0
               AddHandler ed.CValueChange, Sub(s, e) changes += 1
               ed.CValue = 155
               Assert.Equal(15.5D, box.Value)
               ed.CValue = 500
               Assert.Equal(20D, box.Value)
               Assert.Equal(500L, ed.CValue)
               box.Value = 3.2D
               Assert.Equal(32L, ed.CValue)
               Assert.Equal(3, changes)
               Return 0
           End Function)
    End Sub
End Class
