Imports System.ComponentModel
Imports System.Globalization
Imports System.Threading

''' <summary>
''' Switches the user interface language: sets the UI culture, then reapplies the form's own
''' resources to the form ("$this") and to every control, menu and tool strip item under it.
''' </summary>
Module LanguageHelper
    Public Sub SetLanguage(ByVal lang As String, ByVal frm As Form)
        Thread.CurrentThread.CurrentUICulture = New CultureInfo(lang)
        Dim resources As New ComponentResourceManager(frm.GetType())
        resources.ApplyResources(frm, "$this")
        ApplyControls(frm, resources)
    End Sub

    Private Sub ApplyControls(ByVal parent As Control, ByVal resources As ComponentResourceManager)
        For Each c As Control In parent.Controls
            resources.ApplyResources(c, c.Name)
            If TypeOf c Is ToolStrip Then ApplyItems(CType(c, ToolStrip).Items, resources)
            If TypeOf c Is DataGridView Then
                For Each col As DataGridViewColumn In CType(c, DataGridView).Columns
                    resources.ApplyResources(col, col.Name)
                Next
            End If
            ApplyControls(c, resources)
        Next
    End Sub

    Private Sub ApplyItems(ByVal items As ToolStripItemCollection, ByVal resources As ComponentResourceManager)
        For Each item As ToolStripItem In items
            resources.ApplyResources(item, item.Name)
            If TypeOf item Is ToolStripDropDownItem Then ApplyItems(CType(item, ToolStripDropDownItem).DropDownItems, resources)
        Next
    End Sub
End Module
