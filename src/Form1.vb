' Builds a shop's item list and turns it into SQL text or a plain report. Items are added through
' Item_Chooser, removed, reordered, or loaded from a MySQL database using the connection fields on
' MySQLConnectionDialog. ItmList is the shared state, and each row holds an item id and a price.
' AmountItems mirrors the row count as text and is refreshed after each change, because
' makeSQLCode reads that count back. The connection dialog opens modally at startup, so its fields
' are filled before any database read.
Option Strict On
Imports MySql.Data.MySqlClient
Public Class Form1
    Sub calcAmountOfItems()
        ' The count is stored as text; makeSQLCode converts it back with CInt to decide whether
        ' any items exist.
        AmountItems.Text = ItmList.Items.Count.ToString
    End Sub

    Sub makeReportAndOutputFile()
        Report.TextBox1.Text = "Begin report:" & vbNewLine & vbNewLine
        ' Numbering counts down, so three rows are listed as 3, 2 and 1, the same numbers
        ' makeSQLCode writes as the sort value.
        Dim i As Integer = ItmList.Items.Count
        For Each item As ListViewItem In ItmList.Items
            Report.TextBox1.Text = Report.TextBox1.Text + item.Text + " : " + i.ToString + vbNewLine
            i = i - 1
        Next item
        Report.TextBox1.Text = Report.TextBox1.Text + "End report"
        Report.ShowDialog()
    End Sub

    Sub makeSQLCode()
        SQLQuery.Query.Text = ""
        ' Empty or non-numeric input stops generation before any text is written, so the query box
        ' stays empty.
        If ShopID.Text = "" Or IsNumeric(ShopID.Text) = False Then 'Is it empty or not a number?
            MsgBox("Sorry, but the shop id is not a number OR empty! Please fix this :)", , "T_T") ' Pops up a message box
            ShopID.Focus()
            Exit Sub ' exit the sub
        End If
        If NPCId.Text = "" Or IsNumeric(NPCId.Text) = False Then 'Is it empty or not a number?
            MsgBox("Sorry, but the NPC id is not a number OR empty! Please fix this :)", , "T_T") ' Pops up a message box
            NPCId.Focus()
            Exit Sub ' exit the sub
        End If
        ' This relies on the displayed count rather than ItmList itself, which is why every edit
        ' path calls calcAmountOfItems.
        If CInt(AmountItems.Text) = 0 Then
            MsgBox("Please add items before you want to create an Query!", , "T_T")
            Exit Sub
        End If
        ' When checked, the shop's existing rows in both tables are deleted and its shopdata row
        ' is recreated, so the item insert below replaces the shop's contents instead of adding to
        ' them.
        If AddDeleteQuery.Checked Then
            ' The ids are concatenated straight into the text; the checks above have already
            ' confirmed they are numeric.
            SQLQuery.Query.Text = SQLQuery.Query.Text + "DELETE FROM shopdata WHERE shopid = " + ShopID.Text + ";" & vbNewLine & vbNewLine
            SQLQuery.Query.Text = SQLQuery.Query.Text + "DELETE FROM shopitemdata WHERE shopid = " + ShopID.Text + ";" & vbNewLine & vbNewLine
            SQLQuery.Query.Text = SQLQuery.Query.Text + "INSERT INTO shopdata (shopid, npcid) VALUES (" & ShopID.Text & ", " & NPCId.Text & ");" & vbNewLine & vbNewLine
        End If
        SQLQuery.Query.Text = SQLQuery.Query.Text + "INSERT INTO shopitemdata (shopid, itemid, price, sort) VALUES "
        ' i starts at the row count, so the top row gets the highest sort value. Only the last row
        ' reaches i = 1 and is passed isEnd True, which ends the statement with ";". For two rows
        ' the output is "(5, 100, 20, 2), (5, 101, 30, 1);".
        Dim i As Integer = ItmList.Items.Count
        For Each item As ListViewItem In ItmList.Items
            If i = 1 Then
                ' SubItems(1) is the price column added alongside each row's item id.
                SQLQuery.Query.Text = SQLQuery.Query.Text + makeSQLRow(CInt(ShopID.Text), CInt(item.Text), i, CInt(item.SubItems(1).Text), True)
            Else
                SQLQuery.Query.Text = SQLQuery.Query.Text + makeSQLRow(CInt(ShopID.Text), CInt(item.Text), i, CInt(item.SubItems(1).Text), False)
            End If
            i = i - 1
        Next item
        SQLQuery.ShowDialog()
    End Sub

    ''' <summary>
    ''' Returns one VALUES tuple in table column order (shopid, itemid, price, sort), so price is
    ''' written before place even though the parameters list them the other way round. A non-final
    ''' tuple ends with ", " and the final one ends with ";".
    ''' </summary>
    Function makeSQLRow(ByVal shopId As Integer, ByVal itemID As Integer, ByVal place As Integer, ByVal price As Integer, ByVal isEnd As Boolean) As String
        Dim ret As String
        ret = "(" + shopId.ToString + ", " + itemID.ToString + ", " + price.ToString + ", " + place.ToString + ")"
        If isEnd = False Then
            ret = ret + ", "
        Else
            ret = ret + ";"
        End If
        Return ret
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The chooser is modal, and its selection is read after it closes. Closing with nothing
        ' selected adds no row.
        Item_Chooser.ShowDialog()
        If Item_Chooser.Item.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Dim a As ListViewItem
        ' SelectedIndex indexes the chooser's items collection. That value becomes the row's id
        ' text, and the chooser's Price text becomes the second column.
        a = ItmList.Items.Add(Item_Chooser.items(Item_Chooser.Item.SelectedIndex).ToString)
        a.SubItems.Add(Item_Chooser.Price.Text)
        calcAmountOfItems()
    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If ItmList.SelectedItems.Count >= 1 Then
            For Each element As ListViewItem In ItmList.SelectedItems
                element.Remove()
            Next element
        End If
        ' The count is recalculated even when nothing was removed.
        calcAmountOfItems()
    End Sub

    ''' <summary>
    ''' Moves only the first selected row by swapping the text of every column with the neighbouring
    ''' row, instead of moving the ListViewItem objects. It exits without change at the top or
    ''' bottom edge. Callers must confirm a selection exists, because SelectedItems(0) is read right
    ''' away.
    ''' </summary>
    Private Sub MoveListViewItem(ByRef lv As ListView, ByVal moveUp As Boolean)
        With lv
            Dim list_index As Integer = .SelectedItems(0).Index
            Dim i As Integer
            Dim tmp As String
            If moveUp Then
                If list_index = 0 Then Exit Sub
                ' Rows built in this form all have two columns (id and price), so the neighbour
                ' has as many subitems as the selected row.
                For i = 0 To .Items(list_index).SubItems.Count - 1
                    tmp = .Items(list_index - 1).SubItems(i).Text
                    .Items(list_index - 1).SubItems(i).Text = .Items(list_index).SubItems(i).Text
                    .Items(list_index).SubItems(i).Text = tmp
                Next i

                ' The selection is moved to the neighbour so that repeated clicks keep moving the
                ' same data.
                .Items(list_index - 1).Selected = True
                .Refresh()
                .Focus()
            Else
                If list_index = .Items.Count - 1 Then Exit Sub
                For i = 0 To .Items(list_index).SubItems.Count - 1
                    tmp = .Items(list_index + 1).SubItems(i).Text
                    .Items(list_index + 1).SubItems(i).Text = .Items(list_index).SubItems(i).Text
                    .Items(list_index).SubItems(i).Text = tmp
                Next i

                .Items(list_index + 1).Selected = True
                .Refresh()
                .Focus()
            End If
        End With
    End Sub

    Private Sub ItemUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemUp.Click
        If ItmList.SelectedItems.Count >= 1 Then
            MoveListViewItem(ItmList, True)
        End If
    End Sub

    Private Sub ItemDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemDown.Click
        If ItmList.SelectedItems.Count >= 1 Then
            MoveListViewItem(ItmList, False)
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        makeReportAndOutputFile()
    End Sub

    Private Sub checkShopId(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShopID.TextChanged
        ' Typed characters are assumed to arrive at the end, so only the last one is dropped.
        ' Changing Text raises TextChanged again, and the shorter text is then re-checked. Empty
        ' text is accepted here and rejected later by makeSQLCode.
        If IsNumeric(ShopID.Text) = False And ShopID.Text.Length >= 1 Then
            MsgBox("Please use a number for the shop id", , ">_>")
            ShopID.Text = ShopID.Text.Remove(ShopID.Text.Length - 1, 1)
            ShopID.Focus()
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        makeSQLCode()
    End Sub

    Private Sub checkNPCId(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NPCId.TextChanged
        If IsNumeric(NPCId.Text) = False And NPCId.Text.Length >= 1 Then
            MsgBox("Please use a number for the NPC id", , ">_>")
            NPCId.Text = NPCId.Text.Remove(NPCId.Text.Length - 1, 1)
            NPCId.Focus()
        End If
    End Sub

    Private Sub ShowSettingsbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MySQLConnectionDialog.ShowDialog()
    End Sub

    Private Sub DBStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DBStatus.Click
        MySQLConnectionDialog.ShowDialog()
    End Sub

    Sub insertRow(ByVal itemid As Integer, ByVal price As Integer)
        Dim a As ListViewItem
        a = ItmList.Items.Add(itemid.ToString)
        a.SubItems.Add(price.ToString)
        calcAmountOfItems()
    End Sub

    Sub getNPCName(ByVal npcid As String)
        ' The id is passed as a parameter to the dialog's ReadTable helper. NPCName is cleared
        ' when no matching NPC row exists.
        Dim table As DataTable = MySQLConnectionDialog.ReadTable("SELECT name FROM npcdata WHERE npcid = @id", npcid)
        NPCName.Text = If(table.Rows.Count > 0, table.Rows(0)("name").ToString, "")
    End Sub

    ''' <summary>
    ''' Shared by the SelectShop button and the Load Shop menu item.
    ''' </summary>
    Private Sub LoadShop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim shopIdInput As String = InputBox("Shopid:", "Load Shop")
        Dim choosen As MsgBoxResult = MsgBoxResult.Ok
        ' MsgBox with default buttons only returns Ok, so the prompt repeats until the input is
        ' numeric or empty. Cancelling the InputBox returns an empty string, which ends the load.
        While choosen = MsgBoxResult.Ok And shopIdInput <> "" And IsNumeric(shopIdInput) = False
            choosen = MsgBox("Only numbers are allowed!")
            shopIdInput = InputBox("Shopid:", "Load shop")
        End While
        If choosen = MsgBoxResult.Cancel Or shopIdInput = "" Then Exit Sub
        ' Setting ShopID raises checkShopId, which accepts the value because it is numeric.
        ShopID.Text = shopIdInput

        'Set Database fields
        Dim mycn As New MySqlConnection
        Dim mycmd As New MySqlCommand

        ' Connection settings are read from the dialog's text boxes at the moment of the click, so
        ' edits in that dialog take effect on the next load.
        mycn.ConnectionString = "Server=" & MySQLConnectionDialog.MSHost.Text & ";Port=" & MySQLConnectionDialog.MSPort.Text & ";Database=" & MySQLConnectionDialog.MSDB.Text & ";Uid=" & MySQLConnectionDialog.MSUser.Text & ";Pwd=" & MySQLConnectionDialog.MSPass.Text & ";"

        Try 'Open
            mycn.Open()
        Catch myerror As MySqlException
            MsgBox("Can't connect to the server! Error message: " + myerror.Message + " (Error code " + myerror.Number.ToString + ")", , " FUUUUUUUUU-")
        End Try

        ' If opening failed, the error has already been shown and the current list is kept
        ' unchanged.
        If mycn.State = ConnectionState.Open Then
            Try
                Dim mydatareader As MySqlDataReader
                mycmd.Connection = mycn
                ' Descending sort puts the highest sort value first, matching makeSQLCode, so
                ' loading a shop and regenerating it keeps the same order.
                mycmd.CommandText = "SELECT itemid, price FROM shopitemdata WHERE shopid = @shopid ORDER BY sort DESC"
                mycmd.Parameters.AddWithValue("@shopid", shopIdInput)
                mydatareader = mycmd.ExecuteReader

                ' The list is cleared only after the query has run, so a failing query leaves the
                ' old rows in place.
                ItmList.Items.Clear()

                While mydatareader.Read
                    insertRow(CInt(mydatareader.GetValue(mydatareader.GetOrdinal("itemid"))), CInt(mydatareader.GetValue(mydatareader.GetOrdinal("price"))))
                End While
                ' The first reader must be closed before the same command and connection run
                ' another query. The @shopid parameter is reused for the second query.
                mydatareader.Close()
                mycmd.CommandText = "SELECT npcid FROM shopdata WHERE shopid = @shopid LIMIT 1"
                mydatareader = mycmd.ExecuteReader
                mydatareader.Read()
                ' A shop with no shopdata row leaves NPCId and NPCName as they were.
                If mydatareader.HasRows Then
                    NPCId.Text = mydatareader.GetString(0)
                    getNPCName(mydatareader.GetString(0))
                End If
                mydatareader.Close()
            Catch myerror As MySqlException
                MsgBox("An error ocurred! " + myerror.Message)
            Finally
                ' The connection is closed whether the queries succeeded or raised a
                ' MySqlException.
                If (mycn.State <> ConnectionState.Closed) Then
                    mycn.Close()
                End If
            End Try
        End If


        ' This runs on every path past the input prompt, including a failed connection, so the
        ' count always matches the list.
        calcAmountOfItems()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        MySQLConnectionDialog.ShowDialog()
    End Sub

    Private Sub SelectNPC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectNPC.Click
        NPC_Chooser.ShowDialog()
        If NPC_Chooser.NPC.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        ' Setting NPCId raises checkNPCId, and the name lookup then uses the same id.
        NPCId.Text = NPC_Chooser.npcs(NPC_Chooser.NPC.SelectedIndex).ToString
        getNPCName(NPC_Chooser.npcs(NPC_Chooser.NPC.SelectedIndex).ToString)
    End Sub

    Private Sub ReCalcAmountItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReCalcAmountItems.Click
        calcAmountOfItems()
    End Sub


    Private Sub SelectShop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectShop.Click
        LoadShop_Click(sender, e)
    End Sub

    Private Sub LoadShopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadShopToolStripMenuItem.Click
        LoadShop_Click(sender, e)
    End Sub

    Private Sub MakeSQLQueryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MakeSQLQueryToolStripMenuItem.Click
        makeSQLCode()
    End Sub

    Private Sub MakeReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MakeReportToolStripMenuItem.Click
        makeReportAndOutputFile()
    End Sub

    Private Sub DatabaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DatabaseToolStripMenuItem.Click
        MySQLConnectionDialog.ShowDialog()
    End Sub

    Private Sub loadItemData(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ItmList.MouseDoubleClick
        If ItmList.SelectedItems.Count = 0 Then Exit Sub

        ' The dialog opens non-modally, and its item id is set afterwards. loadItems is then
        ' called explicitly so the data loads with the current id.
        ItemInfoDialog.Show()
        ItemInfoDialog.itemID = Convert.ToInt32(ItmList.SelectedItems(0).Text)
        ItemInfoDialog.loadItems()
    End Sub
End Class
