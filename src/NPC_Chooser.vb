Public Class NPC_Chooser
    ' The ids of the listed NPCs, in the order of their names in NPC.
    Public npcs As New List(Of Integer)

    Private Sub NPC_Chooser_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Visible Then MySQLConnectionDialog.ListNames("SELECT npcid, name FROM npcdata ORDER BY npcid", NPC, npcs)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
