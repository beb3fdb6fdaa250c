' Switches the current thread to a named culture and reapplies a form's localized resources to it
' and to everything it contains. SetLanguage applies the form's own entries under "$this", then
' walks the child controls recursively, matching each by its Name. Tool strips get an extra pass
' over their items and nested drop-down items.
Imports System.Resources
Imports System.Globalization
Imports System.ComponentModel
Imports System.Threading

Public Class LanguageHelper
    Public Shared Function SetLanguage(ByVal languageName As String, ByVal frm As Form) As Boolean
        Try
            '设置当前给定组件的当前区域性 
            System.Threading.Thread.CurrentThread.CurrentUICulture = CultureInfo.GetCultureInfo(languageName)
            System.Threading.Thread.CurrentThread.CurrentCulture = CultureInfo.GetCultureInfo(languageName)
            Dim componentResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(frm.GetType())
            '重新载入资源到窗体 
            componentResourceManager.ApplyResources(frm, "$this")
            '处理子控件
            ApplyResouce(frm, componentResourceManager)
            Return True
        Catch ex As Exception

            ' Any failure, including one partway through the resource pass, is reported only as
            ' False.
            Return False
        End Try
    End Function

    Private Shared Sub ApplyResouce(ByVal control As Control, ByVal res As ComponentResourceManager)
        '递归处理控件资源
        For Each c As Control In control.Controls
            res.ApplyResources(c, c.Name)
            ApplyResouce(c, res)
            ' Tool strip items are not in Controls, so this separate pass is the only way
            ' MenuStrip or StatusStrip entries get translated.
            If (c.GetType Is GetType(ToolStrip) Or c.GetType.IsSubclassOf(GetType(ToolStrip))) Then
                ApplyResouce(CType(c, ToolStrip), res)
            End If
        Next c
    End Sub

    Private Shared Sub ApplyResouce(ByVal toolstrip As ToolStrip, ByVal resources As ComponentResourceManager)
        '处理菜单
        If (toolstrip.Items.Count > 0) Then
            For Each item As ToolStripItem In toolstrip.Items
                ApplyResouce(item, resources)
            Next item
        End If
    End Sub

    Private Shared Sub ApplyResouce(ByVal item As ToolStripItem, ByVal resources As ComponentResourceManager)
        '输出资源
        resources.ApplyResources(item, item.Name)
        '递归处理子菜单
        If (item.GetType.IsSubclassOf(GetType(ToolStripDropDownItem))) Then
            Dim dropDownItem As ToolStripDropDownItem = CType(item, ToolStripDropDownItem)
            If (dropDownItem.DropDownItems.Count > 0) Then
                For Each subItem As ToolStripItem In dropDownItem.DropDownItems
                    ApplyResouce(subItem, resources)
                Next subItem
            End If
        End If
    End Sub
End Class
