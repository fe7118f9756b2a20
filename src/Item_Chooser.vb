Public Class Item_Chooser
    ' The ids of the listed items, in the order of their names in Item.
    Public items As New List(Of Integer)

    Private Sub Item_Chooser_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Visible Then MySQLConnectionDialog.ListNames("SELECT itemid, name FROM itemdata ORDER BY itemid", Item, items)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
