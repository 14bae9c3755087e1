' Switches a Windows Forms form to another culture at run time. It sets the thread's cultures,
' then reapplies the form's localized resources to the form, to every nested control, and to every
' tool strip item and drop-down item. The recursion walks control trees and menu trees to any
' depth.
Imports System.Threading
Imports System.Globalization
Imports System.ComponentModel
Imports System.Windows.Forms

Public Class LanguageHelper
    ''' <summary>
    ''' Sets both the UI and formatting cultures of the calling thread, so later number and date
    ''' formatting on that thread also changes. An unknown culture name throws on the first line and
    ''' returns False with nothing changed. A failure later leaves the cultures switched and the
    ''' form partly updated.
    ''' </summary>
    Public Shared Function SetLanguage(ByVal languageName As String, ByVal frm As Form) As Boolean
        Try
            Thread.CurrentThread.CurrentUICulture = CultureInfo.GetCultureInfo(languageName)
            Thread.CurrentThread.CurrentCulture = CultureInfo.GetCultureInfo(languageName)
            Dim res As ComponentResourceManager = New ComponentResourceManager(frm.[GetType]())
            res.ApplyResources(frm, "$this")
            ApplyResouce(frm, res)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Private Shared Sub ApplyResouce(ByVal control As Control, ByVal res As ComponentResourceManager)
        For Each ctl As Control In control.Controls
            res.ApplyResources(ctl, ctl.Name)
            ApplyResouce(ctl, res)
            ' Tool strip items are not part of `Controls`, so strips of type `ToolStrip` or any
            ' subclass, such as menu or status strips, get a separate walk over their items.
            If ctl.[GetType]() Is GetType(ToolStrip) Or ctl.[GetType]().IsSubclassOf(GetType(ToolStrip)) Then
                ApplyResouce(CType(ctl, ToolStrip), res)
            End If
        Next
    End Sub
    Private Shared Sub ApplyResouce(ByVal toolstrip As ToolStrip, ByVal resources As ComponentResourceManager)
        If toolstrip.Items.Count > 0 Then
            For Each item As ToolStripItem In toolstrip.Items
                ApplyResouce(item, resources)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Each item is localized under its own `Name`, then any drop-down children are walked
    ''' recursively. `ToolStripDropDownItem` is abstract, so every real drop-down item passes the
    ''' `IsSubclassOf` test.
    ''' </summary>
    Private Shared Sub ApplyResouce(ByVal item As ToolStripItem, ByVal resources As ComponentResourceManager)
        resources.ApplyResources(item, item.Name)
        If item.[GetType]().IsSubclassOf(GetType(ToolStripDropDownItem)) Then
            Dim items As ToolStripDropDownItem = CType(item, ToolStripDropDownItem)
            If items.DropDownItems.Count > 0 Then
                For Each subItem As ToolStripItem In items.DropDownItems
                    ApplyResouce(subItem, resources)
                Next
            End If
        End If
    End Sub
End Class
