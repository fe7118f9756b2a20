''' <summary>
''' Tests editing of Form1's item list, mostly on shop 5 loaded as 300:30, 200:20, 100:10. Removing
''' row 1 leaves 300:30 and 100:10 and recounts to 2. ItemUp on the top row changes nothing. Three
''' ItemDown clicks take that row to the bottom, and the last of them changes nothing. One ItemUp
''' then puts it at index 1, still the only selected row. Typing "5x" or "9y" into the id boxes
''' drops the letter and shows one message for each box. ReCalcAmountItems counts a hand-added row
''' as 1. SelectShop closed with Cancel leaves ShopID empty, while "5" loads the same list as File
''' &gt; Load Shop.
''' </summary>
Public Class ItemListTests
    Inherits ShopTest

    <Fact>
    Public Sub RemoveButton_RemovesTheSelectedRow()
        Start()
        LoadShop("5")
        Forms.Form1.ItmList.Items(1).Selected = True
        Forms.Form1.Button2.PerformClick()
        Assert.Equal("300:30,100:10", Rows())
        Assert.Equal("2", Forms.Form1.AmountItems.Text)
    End Sub

    <Fact>
    Public Sub ArrowButtons_MoveTheSelectedRowButNotPastTheEdges()
        Start()
        LoadShop("5")
        With Forms.Form1
            .ItmList.Items(0).Selected = True
            .ItemUp.PerformClick()
            Assert.Equal("300:30,200:20,100:10", Rows())
            .ItemDown.PerformClick()
            .ItemDown.PerformClick()
            .ItemDown.PerformClick()
            Assert.Equal("200:20,100:10,300:30", Rows())
            .ItemUp.PerformClick()
            Assert.Equal("200:20,300:30,100:10", Rows())
            Assert.Equal(1, .ItmList.SelectedItems(0).Index)
            Assert.Equal(1, .ItmList.SelectedItems.Count)
        End With
    End Sub

    <Fact>
    Public Sub ShopAndNpcIds_DropALetter()
        Start()
        Forms.Form1.ShopID.Text = "5x"
        Forms.Form1.NPCId.Text = "9y"
        Assert.Equal("5", Forms.Form1.ShopID.Text)
        Assert.Equal("9", Forms.Form1.NPCId.Text)
        Assert.Equal({"MySQLConnectionDialog", "Please use a number for the shop id", "Please use a number for the NPC id"}, Shown)
    End Sub

    <Fact>
    Public Sub Recalculate_SetsTheAmountOfItems()
        Start()
        Forms.Form1.ItmList.Items.Add("100").SubItems.Add("10")
        Forms.Form1.TabControl1.SelectedTab = Forms.Form1.TabPage3
        Forms.Form1.ReCalcAmountItems.PerformClick()
        Assert.Equal("1", Forms.Form1.AmountItems.Text)
    End Sub

    <Fact>
    Public Sub SelectShop_LoadsAShopLikeLoadShopAndCancelEndsIt()
        Start()
        Forms.Form1.TabControl1.SelectedTab = Forms.Form1.TabPage3
        Type("Load Shop", Nothing)
        Forms.Form1.SelectShop.PerformClick()
        Assert.Equal("", Forms.Form1.ShopID.Text)
        Type("Load Shop", "5")
        Forms.Form1.SelectShop.PerformClick()
        Assert.Equal({"MySQLConnectionDialog", "Load Shop", "Load Shop"}, Shown)
        Assert.Equal("300:30,200:20,100:10", Rows())
    End Sub
End Class
