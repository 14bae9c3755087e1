''' <summary>
''' The help pictures of the pages, shown in FrmTip (Define_HVR410) while the mouse is over them.
''' </summary>
Module Common_HVR410
    ''' <summary>
    ''' Shows the picture of the language (simplified Chinese, traditional Chinese, English), w x h,
    ''' beside the mouse on the side with more room, shrunk to fit there: over the mouse it would
    ''' take the mouse from the picture box that shows it.
    ''' </summary>
    Public Sub Set_Tip_Show(ByVal bmpCn As Bitmap, ByVal bmpTw As Bitmap, ByVal bmpEn As Bitmap, ByVal w As Integer, ByVal h As Integer)
        Try
            If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then
                FrmTip.BackgroundImage = bmpCn
            ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TW Then
                FrmTip.BackgroundImage = bmpTw
            Else
                FrmTip.BackgroundImage = bmpEn
            End If
            Dim p As Point = Cursor.Position
            Dim area As Rectangle = Screen.FromPoint(p).WorkingArea
            Dim right As Boolean = (area.Right - p.X >= p.X - area.Left)
            Dim room As Integer = IIf(right, area.Right - p.X, p.X - area.Left) - 16
            If w > room Then h = h * room \ w : w = room
            If h > area.Height Then w = w * area.Height \ h : h = area.Height
            Dim x As Integer = IIf(right, p.X + 16, p.X - 16 - w)
            Dim y As Integer = Math.Max(area.Top, Math.Min(p.Y - h \ 2, area.Bottom - h))
            FrmTip.Bounds = New Rectangle(x, y, w, h)
            FrmTip.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Public Sub Set_Tip_Hide()
        FrmTip.Hide()
    End Sub
End Module
