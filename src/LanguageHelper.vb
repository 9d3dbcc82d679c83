' Switches the current thread's UI and formatting culture to a named culture and re-reads a form's
' localized resources through its whole control tree. SetLanguage applies the form's own "$this"
' entry, then the ApplyResouce overloads recurse through child controls, ToolStrip items and
' drop-down sub-items, matching each by its Name. Any exception, such as an unknown culture name,
' returns False.
Imports System.Globalization
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Threading


Public Class LanguageHelper

    Public Shared Function SetLanguage(ByVal languageName As String, ByVal frm As Form) As Boolean
        Try
            ' The UI culture is set first because ApplyResources looks up values for the current
            ' UI culture.
            Thread.CurrentThread.CurrentUICulture = CultureInfo.GetCultureInfo(languageName)
            System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.GetCultureInfo(languageName)
            Dim res As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(frm.[GetType]())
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

            ' ToolStrip items are not in Controls, so the separate ToolStrip overload is needed to
            ' reach them.
            If ctl.[GetType]() Is GetType(ToolStrip) Or ctl.[GetType]().IsSubclassOf(GetType(ToolStrip)) Then
                ApplyResouce(DirectCast(ctl, ToolStrip), res)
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
    Private Shared Sub ApplyResouce(ByVal item As ToolStripItem, ByVal resources As ComponentResourceManager)
        resources.ApplyResources(item, item.Name)
        If item.[GetType]().IsSubclassOf(GetType(ToolStripDropDownItem)) Then
            Dim _item As ToolStripDropDownItem = DirectCast(item, ToolStripDropDownItem)
            If _item.DropDownItems.Count > 0 Then
                For Each subItem As ToolStripItem In _item.DropDownItems
                    ApplyResouce(subItem, resources)
                Next
            End If
        End If
    End Sub
End Class
