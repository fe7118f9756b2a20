Imports System.Reflection

Public Class DatabaseDialogTests
    Inherits ShopTest

    <Fact>
    Public Sub AddButton_AddsTheChosenItemAndNothingWithoutAChoice()
        Start()
        ' The chooser lists items by itemid, so row 0 is item 100 of the seeded 100, 200 and 300;
        ' 10 goes into its Price box.
        Choose("Item_Chooser", 0, 10)
        Forms.Form1.Button1.PerformClick()
        Choose("Item_Chooser", 2, 30)
        Forms.Form1.Button1.PerformClick()
        ' No chooser answer is queued for this click, so any chooser shown is closed with OK and
        ' no row chosen, and the list must stay at two rows.
        Forms.Form1.Button1.PerformClick()
        Assert.Equal("100:10,300:30", Rows())
        Assert.Equal("2", Forms.Form1.AmountItems.Text)
    End Sub

    <Fact>
    Public Sub SelectNPC_SetsNpcIdAndName()
        Start()
        ' In npcid order, index 1 is NPC 9, Smith, of the seeded NPCs 7 and 9.
        Choose("NPC_Chooser", 1)
        Forms.Form1.TabControl1.SelectedTab = Forms.Form1.TabPage3
        Forms.Form1.SelectNPC.PerformClick()
        Assert.Equal("9", Forms.Form1.NPCId.Text)
        Assert.Equal("Smith", Forms.Form1.NPCName.Text)
    End Sub

    <Fact>
    Public Sub LoadShop_AsksAgainForANumberThenFillsTheListInStoredOrder()
        Start()
        ' The first box gets "x". The program then shows its number message and a second box
        ' titled "Load shop". LoadShop's "Load Shop" answer still fits that box because answers
        ' match names ignoring case.
        Type("Load Shop", "x")
        LoadShop("5")
        Assert.Equal({"MySQLConnectionDialog", "Load Shop", "Only numbers are allowed!", "Load shop"}, Shown)
        ' The rows follow the seeded sort values 3, 2 and 1, highest first, and not the order in
        ' which they were inserted.
        Assert.Equal("300:30,200:20,100:10", Rows())
        Assert.Equal("Price", Forms.Form1.ItmList.Columns(1).Text)
        Assert.Equal("3", Forms.Form1.AmountItems.Text)
        Assert.Equal("9", Forms.Form1.NPCId.Text)
        Assert.Equal("Smith", Forms.Form1.NPCName.Text)
    End Sub

    <Fact>
    Public Sub DoubleClick_ShowsTheRowsItem()
        ' OnMouseDoubleClick is protected on Control, so reflection raises the list's double-click
        ' handling as a real double click would.
        Dim doubleClick As MethodInfo = GetType(Control).GetMethod("OnMouseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        Start()
        LoadShop("5")
        ' Row 1 is selected first and row 0 last, and the dialog must end showing row 0's item,
        ' 300 Bow.
        For Each row As Integer In {1, 0}
            Forms.Form1.ItmList.Items(row).Selected = True
            doubleClick.Invoke(Forms.Form1.ItmList, {New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)})
        Next
        Assert.Equal("Item ID: 300" & vbNewLine & "Name: Bow", Forms.ItemInfoDialog.Info.Text)
    End Sub

    <Fact>
    Public Sub RefusedConnection_ShowsTheMessageAndAddsNothing()
        Start()
        ' The password is changed to one the server refuses, so the add click must report the
        ' connection error and leave the list empty.
        Forms.MySQLConnectionDialog.MSPass.Text = "wrong"
        Forms.Form1.Button1.PerformClick()
        Assert.Contains(Shown, Function(s) s.StartsWith("Can't connect to the server! Error message:"))
        Assert.Equal("", Rows())
    End Sub
End Class
