<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ItmList = New System.Windows.Forms.ListView()
        Me.Item_ID = New System.Windows.Forms.ColumnHeader()
        Me.Quantity = New System.Windows.Forms.ColumnHeader()
        Me.ItemPrice = New System.Windows.Forms.ColumnHeader()
        Me.ItemUp = New System.Windows.Forms.Button()
        Me.ItemDown = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.DBStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ItemID = New System.Windows.Forms.ColumnHeader()
        Me.Price = New System.Windows.Forms.ColumnHeader()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadShopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MakeSQLQueryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MakeReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.ReCalcAmountItems = New System.Windows.Forms.Button()
        Me.SelectNPC = New System.Windows.Forms.Button()
        Me.SelectShop = New System.Windows.Forms.Button()
        Me.AddDeleteQuery = New System.Windows.Forms.CheckBox()
        Me.AmountItems = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NPCId = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ShopID = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.NPCName = New System.Windows.Forms.TextBox()
        Me.StatusStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ItmList
        '
        Me.ItmList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Item_ID, Me.ItemPrice, Me.Quantity})
        Me.ItmList.FullRowSelect = True
        Me.ItmList.GridLines = True
        Me.ItmList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ItmList.HideSelection = False
        Me.ItmList.LabelEdit = True
        Me.ItmList.Location = New System.Drawing.Point(6, 6)
        Me.ItmList.MultiSelect = False
        Me.ItmList.Name = "ItmList"
        Me.ItmList.Size = New System.Drawing.Size(312, 291)
        Me.ItmList.TabIndex = 0
        Me.ItmList.UseCompatibleStateImageBehavior = False
        Me.ItmList.View = System.Windows.Forms.View.Details
        '
        'Item_ID
        '
        Me.Item_ID.Text = "Item ID"
        Me.Item_ID.Width = 99
        '
        'Quantity
        '
        Me.Quantity.DisplayIndex = 2
        Me.Quantity.Text = "Quantity"
        '
        'ItemPrice
        '
        Me.ItemPrice.DisplayIndex = 1
        Me.ItemPrice.Text = "Price"
        Me.ItemPrice.Width = 97
        '
        'ItemUp
        '
        Me.ItemUp.Image = CType(resources.GetObject("ItemUp.Image"), System.Drawing.Image)
        Me.ItemUp.Location = New System.Drawing.Point(324, 5)
        Me.ItemUp.Name = "ItemUp"
        Me.ItemUp.Size = New System.Drawing.Size(31, 23)
        Me.ItemUp.TabIndex = 3
        Me.ItemUp.UseVisualStyleBackColor = True
        '
        'ItemDown
        '
        Me.ItemDown.Image = CType(resources.GetObject("ItemDown.Image"), System.Drawing.Image)
        Me.ItemDown.Location = New System.Drawing.Point(324, 34)
        Me.ItemDown.Name = "ItemDown"
        Me.ItemDown.Size = New System.Drawing.Size(31, 23)
        Me.ItemDown.TabIndex = 4
        Me.ItemDown.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(324, 244)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(31, 23)
        Me.Button1.TabIndex = 5
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(324, 273)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(31, 23)
        Me.Button2.TabIndex = 6
        Me.Button2.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.DBStatus})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 360)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.ShowItemToolTips = True
        Me.StatusStrip1.Size = New System.Drawing.Size(370, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 13
        Me.StatusStrip1.Text = "Tool Strip"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(99, 17)
        Me.ToolStripStatusLabel1.Text = "Connection Status:"
        '
        'DBStatus
        '
        Me.DBStatus.AutoToolTip = True
        Me.DBStatus.ForeColor = System.Drawing.Color.Red
        Me.DBStatus.Name = "DBStatus"
        Me.DBStatus.Size = New System.Drawing.Size(79, 17)
        Me.DBStatus.Text = "Not Connected"
        Me.DBStatus.ToolTipText = "Clicking on this, will open the Database Settings dialog!"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 24)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(370, 336)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ItmList)
        Me.TabPage1.Controls.Add(Me.ItemUp)
        Me.TabPage1.Controls.Add(Me.ItemDown)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(362, 310)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Item Data"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Button3)
        Me.TabPage2.Controls.Add(Me.Button4)
        Me.TabPage2.Controls.Add(Me.ListView1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(648, 445)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Recharge Data"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(184, 237)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(31, 23)
        Me.Button3.TabIndex = 7
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(184, 266)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(31, 23)
        Me.Button4.TabIndex = 8
        Me.Button4.UseVisualStyleBackColor = True
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ItemID, Me.Price})
        Me.ListView1.Location = New System.Drawing.Point(8, 6)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(170, 283)
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ItemID
        '
        Me.ItemID.Text = "Item ID"
        '
        'Price
        '
        Me.Price.Text = "Price"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.OptionsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(370, 24)
        Me.MenuStrip1.TabIndex = 20
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadShopToolStripMenuItem, Me.DatabaseToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'LoadShopToolStripMenuItem
        '
        Me.LoadShopToolStripMenuItem.Name = "LoadShopToolStripMenuItem"
        Me.LoadShopToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.LoadShopToolStripMenuItem.Text = "Load Shop"
        '
        'DatabaseToolStripMenuItem
        '
        Me.DatabaseToolStripMenuItem.Name = "DatabaseToolStripMenuItem"
        Me.DatabaseToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.DatabaseToolStripMenuItem.Text = "Database settings"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MakeSQLQueryToolStripMenuItem, Me.MakeReportToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
        Me.OptionsToolStripMenuItem.Text = "Options"
        '
        'MakeSQLQueryToolStripMenuItem
        '
        Me.MakeSQLQueryToolStripMenuItem.Name = "MakeSQLQueryToolStripMenuItem"
        Me.MakeSQLQueryToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.MakeSQLQueryToolStripMenuItem.Text = "Make SQL Query"
        '
        'MakeReportToolStripMenuItem
        '
        Me.MakeReportToolStripMenuItem.Name = "MakeReportToolStripMenuItem"
        Me.MakeReportToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.MakeReportToolStripMenuItem.Text = "Make Report"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.NPCName)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Controls.Add(Me.ReCalcAmountItems)
        Me.TabPage3.Controls.Add(Me.SelectNPC)
        Me.TabPage3.Controls.Add(Me.SelectShop)
        Me.TabPage3.Controls.Add(Me.AddDeleteQuery)
        Me.TabPage3.Controls.Add(Me.AmountItems)
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.NPCId)
        Me.TabPage3.Controls.Add(Me.Label2)
        Me.TabPage3.Controls.Add(Me.Label1)
        Me.TabPage3.Controls.Add(Me.ShopID)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(362, 310)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Shop data and info"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'ReCalcAmountItems
        '
        Me.ReCalcAmountItems.Location = New System.Drawing.Point(222, 62)
        Me.ReCalcAmountItems.Name = "ReCalcAmountItems"
        Me.ReCalcAmountItems.Size = New System.Drawing.Size(132, 23)
        Me.ReCalcAmountItems.TabIndex = 26
        Me.ReCalcAmountItems.Text = "Recalculate"
        Me.ReCalcAmountItems.UseVisualStyleBackColor = True
        '
        'SelectNPC
        '
        Me.SelectNPC.Location = New System.Drawing.Point(222, 33)
        Me.SelectNPC.Name = "SelectNPC"
        Me.SelectNPC.Size = New System.Drawing.Size(132, 23)
        Me.SelectNPC.TabIndex = 25
        Me.SelectNPC.Text = "Select NPC"
        Me.SelectNPC.UseVisualStyleBackColor = True
        '
        'SelectShop
        '
        Me.SelectShop.Location = New System.Drawing.Point(222, 4)
        Me.SelectShop.Name = "SelectShop"
        Me.SelectShop.Size = New System.Drawing.Size(132, 23)
        Me.SelectShop.TabIndex = 24
        Me.SelectShop.Text = "Select Shop"
        Me.SelectShop.UseVisualStyleBackColor = True
        '
        'AddDeleteQuery
        '
        Me.AddDeleteQuery.AutoSize = True
        Me.AddDeleteQuery.Checked = True
        Me.AddDeleteQuery.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AddDeleteQuery.Location = New System.Drawing.Point(15, 92)
        Me.AddDeleteQuery.Name = "AddDeleteQuery"
        Me.AddDeleteQuery.Size = New System.Drawing.Size(254, 17)
        Me.AddDeleteQuery.TabIndex = 23
        Me.AddDeleteQuery.Text = "Delete all old values (shop of npc, items of shop)"
        Me.AddDeleteQuery.UseVisualStyleBackColor = True
        '
        'AmountItems
        '
        Me.AmountItems.Location = New System.Drawing.Point(103, 64)
        Me.AmountItems.Name = "AmountItems"
        Me.AmountItems.ReadOnly = True
        Me.AmountItems.Size = New System.Drawing.Size(70, 20)
        Me.AmountItems.TabIndex = 22
        Me.AmountItems.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 13)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Amount of items:"
        '
        'NPCId
        '
        Me.NPCId.Location = New System.Drawing.Point(61, 35)
        Me.NPCId.Name = "NPCId"
        Me.NPCId.Size = New System.Drawing.Size(112, 20)
        Me.NPCId.TabIndex = 20
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 13)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "NPC ID"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Shop ID"
        '
        'ShopID
        '
        Me.ShopID.Location = New System.Drawing.Point(61, 6)
        Me.ShopID.Name = "ShopID"
        Me.ShopID.Size = New System.Drawing.Size(112, 20)
        Me.ShopID.TabIndex = 18
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 135)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 13)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "NPC Name"
        '
        'NPCName
        '
        Me.NPCName.Location = New System.Drawing.Point(74, 132)
        Me.NPCName.Name = "NPCName"
        Me.NPCName.Size = New System.Drawing.Size(280, 20)
        Me.NPCName.TabIndex = 28
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(370, 382)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "Shop Maker"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ItmList As System.Windows.Forms.ListView
    Friend WithEvents ItemUp As System.Windows.Forms.Button
    Friend WithEvents ItemDown As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Item_ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents ItemPrice As System.Windows.Forms.ColumnHeader
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents DBStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Quantity As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadShopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MakeSQLQueryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MakeReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ItemID As System.Windows.Forms.ColumnHeader
    Friend WithEvents Price As System.Windows.Forms.ColumnHeader
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ReCalcAmountItems As System.Windows.Forms.Button
    Friend WithEvents SelectNPC As System.Windows.Forms.Button
    Friend WithEvents SelectShop As System.Windows.Forms.Button
    Friend WithEvents AddDeleteQuery As System.Windows.Forms.CheckBox
    Friend WithEvents AmountItems As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NPCId As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ShopID As System.Windows.Forms.TextBox
    Friend WithEvents NPCName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label

End Class
