' Switches the current thread to a named culture and then reapplies a form's localized designer
' resources. It walks every child control and, for tool strips, every item and nested drop-down
' item, so texts reload in the new language.
Imports System.ComponentModel
Imports System.Threading
Imports System.Globalization


Public Class LanguageHelper
    ''' <summary>
    ''' 设置语言信息
    ''' <example>
    ''' SetLanguage("en", Me)
    ''' </example>
    ''' </summary>
    ''' <param name="languageName">CultureInfo.Name,如果是汉语："zh-CN",英语："en-US"</param>

    Public Shared Function SetLanguage(ByVal languageName As String, ByVal frm As Form) As Boolean
        Try
            ' Changes both the resource culture and the formatting culture, for the calling thread
            ' only. An unknown name throws here, before either is set, and the method returns
            ' False.
            Thread.CurrentThread.CurrentUICulture = CultureInfo.GetCultureInfo(languageName)
            Thread.CurrentThread.CurrentCulture = CultureInfo.GetCultureInfo(languageName)

            Dim resources As ComponentResourceManager = New ComponentResourceManager(frm.GetType)
            ' "$this" is the key prefix under which the designer stores the form's own properties.
            resources.ApplyResources(frm, "$this")
            ApplyResource(frm, resources)

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function


    Private Shared Sub ApplyResource(ByVal control As Control, ByVal res As ComponentResourceManager)

        For Each comp As Control In control.Controls
            res.ApplyResources(comp, comp.Name)
            ApplyResource(comp, res)

            ' Tool strip items are not in Controls, so a ToolStrip is passed again, cast, to reach
            ' its items.
            If comp.GetType Is GetType(ToolStrip) Or comp.GetType.IsSubclassOf(GetType(ToolStrip)) Then
                ApplyResource(CType(comp, ToolStrip), res)
            End If
        Next comp
    End Sub


    Private Shared Sub ApplyResource(ByVal toolstrip As ToolStrip, ByVal resources As ComponentResourceManager)
        If toolstrip.Items.Count > 0 Then
            For Each item As ToolStripItem In toolstrip.Items
                ApplyResource(item, resources)
            Next
        End If
    End Sub

    Private Shared Sub ApplyResource(ByVal item As ToolStripItem, ByVal resources As ComponentResourceManager)

        resources.ApplyResources(item, item.Name)

        ' Only drop-down items have DropDownItems; these are walked to any depth.
        If item.GetType.IsSubclassOf(GetType(ToolStripDropDownItem)) Then
            Dim dropdownitem As ToolStripDropDownItem = CType(item, ToolStripDropDownItem)
            If dropdownitem.DropDownItems.Count > 0 Then
                For Each toolstripitem As ToolStripItem In dropdownitem.DropDownItems
                    ApplyResource(toolstripitem, resources)
                Next toolstripitem
            End If
        End If
    End Sub

End Class
