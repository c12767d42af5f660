' Switches the current thread's UI and formatting cultures to a named culture and reapplies a
' form's localized resources so that its text and layout follow the new culture. SetLanguage
' applies the form's own "$this" entry first. The ApplyResouce overloads then walk the control
' tree recursively and look up each component's resources by its Name.
Imports System.ComponentModel

Public Class LanguageHelper
    Public Shared Function SetLanguage(ByVal languageName As String, ByVal frm As Form) As Boolean
        ' Any exception, such as an unknown culture name, is caught and reported only as a False
        ' return.
        Try

            System.Threading.Thread.CurrentThread.CurrentUICulture = Globalization.CultureInfo.GetCultureInfo(languageName)
            System.Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.GetCultureInfo(languageName)

            Dim resources As ComponentResourceManager = New ComponentResourceManager(frm.GetType())

            resources.ApplyResources(frm, "$this")
            ApplyResouce(frm, resources)
            Return True
        Catch ex As Exception

            Return False
        End Try
    End Function

    Private Shared Sub ApplyResouce(ByVal control As Control, ByVal res As ComponentResourceManager)
        For Each c As Control In control.Controls
            res.ApplyResources(c, c.Name)
            ApplyResouce(c, res)
            ' ToolStrip items are not child controls, so a ToolStrip also needs this separate pass
            ' over its items.
            If c.GetType() Is GetType(ToolStrip) Or c.GetType().IsSubclassOf(GetType(ToolStrip)) Then
                ApplyResouce(CType(c, ToolStrip), res)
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
        ' Drop-down items, such as menu items, hold their own DropDownItems collection, which is
        ' searched recursively.
        If item.GetType().IsSubclassOf(GetType(ToolStripDropDownItem)) Then
            Dim dropdownItem As ToolStripDropDownItem = CType(item, ToolStripDropDownItem)
            If dropdownItem.DropDownItems.Count > 0 Then


                For Each c As ToolStripItem In dropdownItem.DropDownItems
                    ApplyResouce(c, resources)
                Next
            End If
        End If
    End Sub


End Class
