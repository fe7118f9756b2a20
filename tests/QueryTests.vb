''' <summary>
''' Tests the SQL and the report that Form1 builds from shop 5 after it is loaded as 300:30, 200:20,
''' 100:10. The full query deletes the shop's old rows from shopdata and shopitemdata, inserts the
''' shop with NPC 9, then inserts all items in one statement. The sort numbers count down from the
''' row count, so the three rows get 3, 2 and 1. With AddDeleteQuery unchecked, Button4 on TabPage2
''' writes only the item insert. Each click reports only the first problem it finds, in this order:
''' the shop id, the NPC id, then an empty list. The report writes one "id : sort" line per row
''' between its begin and end lines, and Button3 opens the same report form again.
''' </summary>
Public Class QueryTests
    Inherits ShopTest

    <Fact>
    Public Sub MakeSQLQuery_WritesTheShopInListOrder()
        Dim sql As String = ""
        Start()
        LoadShop("5")
        Answer("SQLQuery", Sub(f) sql = Forms.SQLQuery.Query.Text)
        Forms.Form1.MakeSQLQueryToolStripMenuItem.PerformClick()
        Assert.Equal("DELETE FROM shopdata WHERE shopid = 5;" & vbNewLine & vbNewLine &
                     "DELETE FROM shopitemdata WHERE shopid = 5;" & vbNewLine & vbNewLine &
                     "INSERT INTO shopdata (shopid, npcid) VALUES (5, 9);" & vbNewLine & vbNewLine &
                     "INSERT INTO shopitemdata (shopid, itemid, price, sort) VALUES (5, 300, 30, 3), (5, 200, 20, 2), (5, 100, 10, 1);", sql)

        ' Without "Delete all old values" only the items are written; the lower button of Recharge Data.
        Forms.Form1.AddDeleteQuery.Checked = False
        Forms.Form1.TabControl1.SelectedTab = Forms.Form1.TabPage2
        Answer("SQLQuery", Sub(f) sql = Forms.SQLQuery.Query.Text)
        Forms.Form1.Button4.PerformClick()
        Assert.Equal("INSERT INTO shopitemdata (shopid, itemid, price, sort) VALUES (5, 300, 30, 3), (5, 200, 20, 2), (5, 100, 10, 1);", sql)
    End Sub

    <Fact>
    Public Sub MakeSQLQuery_RefusesMissingIdsAndAnEmptyList()
        Start()
        Forms.Form1.MakeSQLQueryToolStripMenuItem.PerformClick()
        Forms.Form1.ShopID.Text = "5"
        Forms.Form1.MakeSQLQueryToolStripMenuItem.PerformClick()
        Forms.Form1.NPCId.Text = "9"
        Forms.Form1.MakeSQLQueryToolStripMenuItem.PerformClick()
        Assert.Equal({"MySQLConnectionDialog",
                      "Sorry, but the shop id is not a number OR empty! Please fix this :)",
                      "Sorry, but the NPC id is not a number OR empty! Please fix this :)",
                      "Please add items before you want to create an Query!"}, Shown)
    End Sub

    <Fact>
    Public Sub MakeReport_ListsTheItemsWithTheirSortNumbers()
        Dim report As String = ""
        Start()
        LoadShop("5")
        Answer("Report", Sub(f) report = Forms.Report.TextBox1.Text)
        Forms.Form1.MakeReportToolStripMenuItem.PerformClick()
        Assert.Equal("Begin report:" & vbNewLine & vbNewLine & "300 : 3" & vbNewLine & "200 : 2" & vbNewLine & "100 : 1" & vbNewLine & "End report", report)
        ' The upper button of Recharge Data makes it too.
        Forms.Form1.TabControl1.SelectedTab = Forms.Form1.TabPage2
        Forms.Form1.Button3.PerformClick()
        Assert.Equal({"MySQLConnectionDialog", "Load Shop", "Report", "Report"}, Shown)
    End Sub
End Class
