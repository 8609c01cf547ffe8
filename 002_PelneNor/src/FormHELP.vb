''' <summary>
''' Read Help: the main window's commands, menu by menu, with their shortcut keys.
''' </summary>
Public Class FormHELP
    Private Sub FormHELP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AddItems(TreeView1.Nodes, BKLogfers.MenuStrip2.Items)
        TreeView1.ExpandAll()
    End Sub

    ' Hidden items are left out.
    Private Sub AddItems(ByVal nodes As TreeNodeCollection, ByVal items As ToolStripItemCollection)
        For Each m As ToolStripMenuItem In items.OfType(Of ToolStripMenuItem)()
            If m.Available Then
                Dim keys As String = If(m.ShortcutKeys = Windows.Forms.Keys.None, String.Empty, "   " & New KeysConverter().ConvertToString(m.ShortcutKeys))
                AddItems(nodes.Add(m.Text.Replace("&", String.Empty).Trim() & keys).Nodes, m.DropDownItems)
            End If
        Next
    End Sub
End Class
