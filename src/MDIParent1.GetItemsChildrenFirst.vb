' Lists every ToolStripMenuItem below a menu item, depth-first and children before their parent;
' the input item itself is not returned, and non-menu entries are skipped along with their
' subtrees.
Partial Public Class MDIParent1

    Private Iterator Function GetItems(ByVal input As ToolStripMenuItem) As IEnumerable(Of ToolStripMenuItem)
        For Each childItem As ToolStripMenuItem In input.DropDownItems.OfType(Of ToolStripMenuItem)()
            If childItem.HasDropDownItems Then
                For Each item As ToolStripMenuItem In GetItems(childItem)
                    Yield item
                Next
            End If

            Yield childItem
        Next
    End Function
End Class
