' Shared helpers that turn raw 16-bit and 32-bit register words into display strings, convert
' between signed and unsigned integers, test and set bits, and measure text with a one-or-two-byte
' character weighting. Most display formatters build on GetMonitorValue and Cint16. The word is
' read as signed, the codes 32767 and 32766 become "++++" and "####", and Point picks one to three
' decimals by dividing by 10, 100 or 1000. GetStrByteNums supplies the weighting that
' ChkTxtMaxByte uses to trim text boxes. The class keeps no state of its own, and only
' GetLanString reads outside state, the language setting in Common.
Imports System.Drawing.Printing

''' <summary>
''' SharedFun 的摘要说明
''' </summary>
Public Class SharedFun




    ''' <summary>
    ''' Reads the word as signed through Cint16 before scaling, so 65526 with Point 1 gives "-1.0".
    ''' With Point left at -1, or any value other than 1 to 3, the integer is returned as text.
    ''' OnlyValue True skips the marker checks, so 32767 then formats as a number.
    ''' </summary>
    Public Shared Function GetMonitorValue(ByVal monitorValue As UInt16, Optional ByVal Point As Integer = -1, Optional ByVal OnlyValue As Boolean = False) As String
        If monitorValue = 32767 And onlyvalue = False Then
            Return "++++"
        ElseIf monitorValue = 32766 And onlyvalue = False Then
            Return "####"
        ElseIf Point = 1 Then
            Return Format(Cint16(monitorValue) / 10, "0.0")
        ElseIf Point = 2 Then
            Return Format(Cint16(monitorValue) / 100, "0.00")
        ElseIf Point = 3 Then
            Return Format(Cint16(monitorValue) / 1000, "0.000")
        Else
            Return Cint16(monitorValue)
        End If
    End Function

    ''' <summary>
    ''' Same as GetMonitorValue but keeps the word unsigned, so 65526 with Point 1 gives "6552.6"
    ''' rather than "-1.0".
    ''' </summary>
    Public Shared Function GetMonitorValueU(ByVal monitorValue As UInt16, Optional ByVal Point As Integer = -1, Optional ByVal OnlyValue As Boolean = False) As String
        If monitorValue = 32767 And onlyvalue = False Then
            Return "++++"
        ElseIf monitorValue = 32766 And onlyvalue = False Then
            Return "####"
        ElseIf Point = 1 Then
            Return Format(monitorValue / 10, "0.0")
        ElseIf Point = 2 Then
            Return Format(monitorValue / 100, "0.00")
        ElseIf Point = 3 Then
            Return Format(monitorValue / 1000, "0.000")
        Else
            Return monitorValue
        End If
    End Function

    ''' <summary>
    ''' Flag 1 returns only the Celsius text. Otherwise Fahrenheit is 32 + value × 1.8 on the
    ''' signed, unscaled word, rounded to a whole number by the "###" format, so raw 250 gives
    ''' "250°C , 482°F". A marker is repeated in both units instead of being converted.
    ''' </summary>
    Public Shared Function GetTempValue(ByVal TempValue As UInt16, Optional ByVal Flag As Byte = 0) As String
        If Flag = 1 Then
            Return (GetMonitorValue(TempValue)) + " °C"
        Else
            If GetMonitorValue(TempValue) = "++++" Or GetMonitorValue(TempValue) = "####" Then
                Return (GetMonitorValue(TempValue)) & "°C" + " , " & (GetMonitorValue(TempValue)) & "°F"
            Else
                Return (GetMonitorValue(TempValue)) & "°C" + " , " & Format(32 + Cint16(TempValue) * 1.8, "###") & "°F"
            End If
        End If
    End Function

    ''' <summary>
    ''' Flag 1 returns only kPa. Otherwise bar is the raw value over 100 and psi the raw value times
    ''' 0.145, so 300 gives "300kPa , 3.00 bar , 43.50 psi", or "3.0 bar , 43.5 psi" with ShortFlag.
    ''' The kPa part goes through Cint16 while bar and psi use the unsigned word, so their signs
    ''' differ for raw values of 32768 and above.
    ''' </summary>
    Public Shared Function GetPressValue(ByVal PressValue As UInt16, Optional ByVal Flag As Byte = 0, Optional ByVal ShortFlag As Boolean = False) As String
        If Flag = 1 Then
            Return (GetMonitorValue(PressValue)) + " kPa"
        Else
            If GetMonitorValue(PressValue) = "++++" Or GetMonitorValue(PressValue) = "####" Then
                Return GetMonitorValue(PressValue) & "kPa" & " , " & GetMonitorValue(PressValue) & " bar" & " , " & GetMonitorValue(PressValue) & " psi"
            Else
                If ShortFlag Then
                    Return GetMonitorValue(PressValue) & "kPa" & " , " & Format(PressValue / 100, "0.0") & " bar" & " , " & Format(PressValue * 0.145, "0.0") & " psi"
                Else
                    Return GetMonitorValue(PressValue) & "kPa" & " , " & Format(PressValue / 100, "0.00") & " bar" & " , " & Format(PressValue * 0.145, "0.00") & " psi"
                End If
            End If
        End If
    End Function
    Public Shared Function GetLevelValue(ByVal LevelValue As UInt16) As String
        Return GetMonitorValue(LevelValue) & " %"
    End Function

    ''' <summary>
    ''' Reinterprets the 16 bits as two's complement: values below 32768 pass through unchanged, and
    ''' 65535 becomes 65535 - 65536 = -1.
    ''' </summary>
    Public Shared Function Cint16(ByVal Data As UInt16) As Int16
        If Data < 32768 Then
            Return Data
        Else
            Return Data - 65536
        End If
    End Function

    ''' <summary>
    ''' Inverse of Cint16, so -1 becomes 65536 - 1 = 65535.
    ''' </summary>
    Public Shared Function Cuint16(ByVal Data As Int16) As UInt16
        If Data < 0 Then
            Return 65536 + Data
        Else
            Return Data
        End If
    End Function
    ''' <summary>
    ''' 32-bit counterpart of Cint16. The literals are Long, so the subtraction cannot overflow, and
    ''' 4294967295 becomes -1.
    ''' </summary>
    Public Shared Function Cint32(ByVal Data As UInt32) As Int32

        If Data < 2147483648 Then
            Return Data
        Else
            Return Data - 4294967296

        End If
    End Function
    Public Shared Function CUint32(ByVal Data As Int32) As UInt32

        If Data < 0 Then
            Return 4294967296 + Data
        Else
            Return Data
        End If
    End Function
    ''' <summary>
    ''' Joins a high and a low register into a signed 32-bit value, with the shifted high word
    ''' carrying the sign. H16 &amp;HFFFF with L16 &amp;HFFFE gives -2, and H16 1 with L16 34464
    ''' gives 100000, shown as "1000.00" with Point 2. The pairs &amp;H7FFF/&amp;HFFFF and
    ''' &amp;H7FFF/&amp;HFFFE give "++++" and "####" unless OnlyValue is True.
    ''' </summary>
    Public Shared Function CU16toInt32(ByVal H16 As UInt16, ByVal L16 As UInt16, Optional ByVal OnlyValue As Boolean = False, Optional ByVal Point As Int32 = 0) As String
        Dim Valuen As Int32

        If (CInt(H16) << 16) + L16 = 2147483647 And OnlyValue = False Then
            Return "++++"
        ElseIf (CInt(H16) << 16) + L16 = 2147483646 And OnlyValue = False Then
            Return "####"
        Else
            Valuen = (CInt(H16) << 16) + L16

            If Point = 1 Then
                Return Format(Valuen / 10, "0.0")
            ElseIf Point = 2 Then
                Return Format(Valuen / 100, "0.00")
            ElseIf Point = 3 Then
                Return Format(Valuen / 1000, "0.000")
            Else
                Return Valuen
            End If

        End If
    End Function
    ''' <summary>
    ''' Unsigned join, so H16 1 and L16 2 give 65538.
    ''' </summary>
    Public Shared Function CU16toUInt32(ByVal H16 As UInt16, ByVal L16 As UInt16) As UInt32

        Return (CUInt(H16) << 16) + L16

    End Function

    ''' <summary>
    ''' 简体中文 selects Str_C and 繁体中文 selects Str_TW, while every other setting falls back to Str_E.
    ''' An index past the end of the chosen array, or a Nothing array, lands in the Catch and yields
    ''' "******".
    ''' </summary>
    Public Shared Function GetLanString(ByVal Index As UInt16, ByVal Str_C As String(), ByVal Str_TW As String(), ByVal Str_E As String()) As String
        Try
            If Common.Language = Common._Language.简体中文 Then

                Return Str_C(Index)
            ElseIf Common.Language = Common._Language.繁体中文 Then

                Return Str_TW(Index)
            Else

                Return Str_E(Index)
            End If
        Catch ex As Exception
            Return "******"
        End Try
    End Function

    ''' <summary>
    ''' d1 is masked to 0–7, so d1 9 tests bit 1. Example: D &amp;H05 with d1 2 shifts to 1 and
    ''' returns True.
    ''' </summary>
    Public Shared Function BitByteN(ByVal D As Byte, ByVal d1 As UInt16) As Boolean
        Return (D >> (d1 And &H7) And 1) = 1
    End Function

    ''' <summary>
    ''' Same test on 16 bits, with d1 masked to 0–15.
    ''' </summary>
    Public Shared Function BitUshortN(ByVal D As UInt16, ByVal d1 As UInt16) As Boolean
        Return (D >> (d1 And &HF) And 1) = 1
    End Function

    ''' <summary>
    ''' Each byte becomes two uppercase hex digits preceded by a space, so {&amp;H0A, &amp;HFF}
    ''' gives " 0A FF" with a leading space. Nothing or an empty array gives an empty string.
    ''' </summary>
    Public Shared Function ByteArray2HexString(ByVal data() As Byte) As String
        Dim str As String = ""
        Dim hexStr As String = ""

        If ((Not (data) Is Nothing) AndAlso (data.Length > 0)) Then
            For Each b As Byte In (data)
                hexStr = Hex(b)
                If (hexStr.Length = 1) Then
                    hexStr = "0" + hexStr
                End If
                str = str + " " + hexStr
            Next b
        End If

        Return str
    End Function
    ''' <summary>
    ''' Keeps point decimals by scaling one digit further, cutting with Fix and then
    ''' integer-dividing by 10. With 进位, one unit in the last kept place is added if anything was
    ''' cut off. For example 1.23 with point 1 gives "1.3", or "1.2" with 截取. Any point above 2
    ''' returns SourceNum unchanged.
    ''' </summary>
    Public Shared Function GetDoubleNum(ByVal SourceNum As Decimal, Optional ByVal point As Byte = 1, Optional ByVal Flag As Add_Cut = Add_Cut.进位) As String
        ' Point 0 drops the fraction, so 2.3 gives 2. With 进位 it gives 3, because 2.3 - 2 is above
        ' zero.
        If point = 0 Then
            Dim Num As Double
            Num = Fix(SourceNum * 10) \ 10
            If Flag = Add_Cut.进位 Then
                If SourceNum - Num > 0 Then
                    Return Num + 1
                Else
                    Return Num
                End If
            Else
                Return Num
            End If
        ElseIf point = 1 Then
            Dim Num As Double

            Num = (Fix(SourceNum * 100) \ 10) / 10

            If Flag = Add_Cut.进位 Then
                If SourceNum - Num > 0 Then
                    Return Format(Num + 0.1, "0.0")
                Else
                    Return Format(Num, "0.0")
                End If
            Else
                Return Format(Num, "0.0")
            End If

        ElseIf point = 2 Then
            Dim Num As Double
            ' Example: 1.234 scales to 1234, integer-divides to 123 and becomes 1.23. With 进位 the
            ' remainder then lifts it to "1.24".
            Num = (Fix(SourceNum * 1000) \ 10) / 100

            If Flag = Add_Cut.进位 Then
                If SourceNum - Num > 0 Then
                    Return Format(Num + 0.01, "0.00")
                Else
                    Return Format(Num, "0.00")
                End If
            Else
                Return Format(Num, "0.00")
            End If
        Else
            Return SourceNum
        End If
    End Function
    ''' <summary>
    ''' b is masked to 0–15. Setting bit 3 of &amp;H0001 gives &amp;H0009, and clearing bit 0 of
    ''' &amp;H0009 gives &amp;H0008. IIf computes both results and returns the chosen one.
    ''' </summary>
    Public Shared Function BitSet(ByVal Checked As Boolean, ByVal a As UInt16, ByVal b As UInt16) As UInt16
        Return IIf(Checked = True, CUShort(a Or (1 << (b And &HF))), CUShort(a And Not (1 << (b And &HF))))
    End Function

    Public Enum Add_Cut
        进位
        截取
    End Enum

    ''' <summary>
    ''' Characters are taken from the front while their weighted count stays within byteNum, with
    ''' code points below 256 counting one and others two. The loop stops before the first character
    ''' that would pass the limit, so "ab中c" with byteNum 3 returns "ab". AddSpace pads to byteNum
    ''' only when the whole string fits below the limit, so "ab" with byteNum 5 gains three spaces.
    ''' </summary>
    Public Shared Function GetStrByByteNum(ByVal tempStr As String, ByVal byteNum As Integer, Optional ByVal AddSpace As Boolean = False) As String
        Dim i As Integer
        Dim strlen As Integer = Len(tempStr)
        Dim bytes As Integer = 0
        Dim strsub As String = ""
        Dim iReturn As Integer

        For i = 0 To strlen - 1
            If AscW(tempStr.Substring(i, 1)) < 256 Then    '小于256是ascii字符，中文和日文的字符编码远大于256 
                bytes = bytes + 1
            Else
                bytes = bytes + 2
            End If

            If (bytes < byteNum) Then
                strsub = strsub + tempStr.Substring(i, 1)
            ElseIf (bytes = byteNum) Then
                strsub = strsub + tempStr.Substring(i, 1)
                Exit For
            Else
                Exit For
            End If
        Next

        If AddSpace Then
            If bytes < byteNum Then
                For iReturn = bytes + 1 To byteNum
                    strsub = strsub & " "
                Next

            End If
        End If

        Return strsub
    End Function


    ''' <summary>
    ''' Applies the GetStrByByteNum weighting to the whole string, so "中a" counts 3.
    ''' </summary>
    Public Shared Function GetStrByteNums(ByVal tempStr As String) As Integer
        Dim i As Integer
        Dim strlen As Integer = Len(tempStr)
        Dim bytes As Integer = 0

        For i = 0 To strlen - 1

            If AscW(tempStr.Substring(i, 1)) < 256 Then    '小于256是ascii字符，中文和日文的字符编码远大于256 
                bytes = bytes + 1
            Else
                bytes = bytes + 2
            End If

        Next
        Return bytes
    End Function
    ''' <summary>
    ''' Widens the drop-down list to the widest trimmed item text, adding the scroll bar width when
    ''' there are more items than MaxDropDownItems. The width starts from the current DropDownWidth,
    ''' so it only grows. A non-String item makes the loop throw, and the Catch then applies the
    ''' widest width found so far. The Graphics object is released in Finally.
    ''' </summary>
    Public Shared Sub SetCombobox_DroplistWidth(ByVal Com As ComboBox)
        Dim Item_Width As Int16, Item_Width_Temp As Int16
        Dim _Font As System.Drawing.Font = Com.Font
        Dim _Graphics As Graphics = Com.CreateGraphics()
        Dim vertScrollBarWidth As Integer

        Item_Width = Com.DropDownWidth
        Item_Width_Temp = 0

        vertScrollBarWidth = CInt(IIf(Com.Items.Count > Com.MaxDropDownItems, SystemInformation.VerticalScrollBarWidth, 0))

        Try
            For Each item As String In Com.Items
                If Not (item Is Nothing) Then
                    Item_Width_Temp = _Graphics.MeasureString(item.ToString.Trim, _Font).Width + vertScrollBarWidth
                    If (Item_Width < Item_Width_Temp) Then
                        Item_Width = Item_Width_Temp
                    End If
                End If
            Next
            Com.DropDownWidth = Item_Width
        Catch ex As Exception
            Com.DropDownWidth = Item_Width
        Finally
            _Graphics.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' sender is late-bound and must expose Text and SelectionStart. Prefixes are tried from half
    ''' of MaxByte upward, and that starting prefix can never already exceed the limit, since each
    ''' character counts at most two. A prefix that hits MaxByte exactly is kept. If a prefix jumps
    ''' past it, a two-byte character straddles the limit and is dropped, so "中中中" with MaxByte 5
    ''' keeps "中中".
    ''' </summary>
    Public Shared Sub ChkTxtMaxByte(ByVal sender As Object, Optional ByVal MaxByte As Integer = 20)

        If GetStrByteNums(sender.Text) > MaxByte Then
            For Num As Integer = CInt(Int(MaxByte / 2)) To MaxByte  '第一个字节按位置的一半开始检测，曾经的Bug：APP有些参数通过设置的中文保存。数字小的位置不满足，会一直执行到MaxByte。
                Dim bytes As Integer = GetStrByteNums(Left(sender.Text, Num))
                If bytes = MaxByte Then
                    sender.Text = Left(sender.Text, Num)
                    sender.SelectionStart = sender.Text.Length
                    Exit For
                ElseIf bytes > MaxByte Then
                    sender.Text = Left(sender.Text, Num - 1)
                    sender.SelectionStart = sender.Text.Length
                    Exit For
                End If
            Next
        End If
    End Sub

    Public Shared Function PDVer_Date(ByVal cConName As String, ByVal cVer As UInt16, ByVal cYear As UInt16, ByVal cMonth As UInt16, ByVal cDay As UInt16) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Only the non-zero parts are listed, each followed by a space, so 90061 gives "1d 1h 1min 1s
    ''' " and 3600 gives "1h ". A negative count leaves every part at or below zero and returns an
    ''' empty string.
    ''' </summary>
    Public Shared Function DisplayTime_sec(ByVal secs As Integer) As String
        If secs = 0 Then
            Return "0s"
        End If
        Dim s As Int32 = secs Mod 60
        Dim min As Int32 = (secs \ 60) Mod 60
        Dim hrs As Int32 = (secs \ 3600) Mod 24
        Dim Days As Int32 = secs \ 86400

        Dim Result As String = ""
        If Days > 0 Then Result = Days & "d "
        If hrs > 0 Then Result = Result & hrs & "h "
        If min > 0 Then Result = Result & min & "min "
        If s > 0 Then Result = Result & s & "s "
        Return Result
    End Function

    ''' <summary>
    ''' Works like GetMonitorValue but without the "++++" and "####" markers. Instead 65535, which
    ''' Cint16 would show as -1, returns "0" unless OnlyValue is True.
    ''' </summary>
    Public Shared Function GetMonitorValue1(ByVal monitorValue As UInt16, Optional ByVal Point As Integer = -1, Optional ByVal OnlyValue As Boolean = False) As String
        If monitorValue = 65535 And onlyvalue = False Then
            Return "0"
        ElseIf Point = 1 Then
            Return Format(Cint16(monitorValue) / 10, "0.0")
        ElseIf Point = 2 Then
            Return Format(Cint16(monitorValue) / 100, "0.00")
        ElseIf Point = 3 Then
            Return Format(Cint16(monitorValue) / 1000, "0.000")
        Else
            Return Cint16(monitorValue)
        End If
    End Function
    ''' <summary>
    ''' Unsigned counterpart of GetMonitorValue1. It also maps 65535 to "0" and otherwise scales
    ''' like GetMonitorValueU.
    ''' </summary>
    Public Shared Function GetMonitorValue2(ByVal monitorValue As UInt16, Optional ByVal Point As Integer = -1, Optional ByVal OnlyValue As Boolean = False) As String
        If monitorValue = 65535 And onlyvalue = False Then
            Return "0"
        ElseIf Point = 1 Then
            Return Format(monitorValue / 10, "0.0")
        ElseIf Point = 2 Then
            Return Format(monitorValue / 100, "0.00")
        ElseIf Point = 3 Then
            Return Format(monitorValue / 1000, "0.000")
        Else
            Return monitorValue
        End If
    End Function
End Class
