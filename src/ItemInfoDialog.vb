''' <summary>
''' Fills Info with the id in itemID and the name read for it from itemdata, or an empty name when
''' no row matches.
''' </summary>
Public Class ItemInfoDialog
    Public itemID As Integer

    Sub loadItems()
        Dim table As DataTable = MySQLConnectionDialog.ReadTable("SELECT name FROM itemdata WHERE itemid = @id", itemID)
        Info.Text = "Item ID: " & itemID & vbNewLine & "Name: " & If(table.Rows.Count > 0, table.Rows(0)("name"), "")
    End Sub

End Class
