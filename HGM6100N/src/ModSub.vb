' Numbers the pages in a flow panel in control order; pages of type NewPage are skipped and get a
' blank label.
Imports NorleNix.My.Resources
Imports System.Timers

Module ModSub
    Sub SetPageID(ByRef tempFLP As FlowLayoutPanel)
        Dim i As Integer
        For Each DP As DefinePage_HGM6100N In tempFLP.Controls
            If DP.PageType <> Enum_PageType.NewPage Then
                i = i + 1
                DP.LblID.Text = i
            Else
                DP.LblID.Text = ""
            End If
        Next
    End Sub
End Module
