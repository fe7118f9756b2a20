Imports System.Reflection
Imports MySql.Data.MySqlClient

<Assembly: CollectionBehavior(DisableTestParallelization:=True, MaxParallelThreads:=1)>

''' <summary>
''' Drives the program's default forms as a user does, against the MariaDB of db.sh. Every modal
''' window that the code opens is written into Shown (a message box by its text, a form by its
''' name, else its title), handed to the answer queued for it, and then closed with OK.
''' </summary>
Public MustInherit Class ShopTest
    Implements IDisposable

    Protected Const Login As String = "shopmaker"
    Protected ReadOnly Shown As New List(Of String)
    Private ReadOnly answers As New List(Of KeyValuePair(Of String, Action(Of Form)))
    Private ReadOnly handled As New List(Of Form)
    Private WithEvents timer As New Timer With {.Interval = 50}

    ''' <summary>The program's default form instances.</summary>
    Friend ReadOnly Property Forms As My.MyProject.MyForms
        Get
            Return My.MyProject.Forms
        End Get
    End Property

    Protected Sub New()
        Using con As New MySqlConnection("Server=localhost;Database=mcdb;Uid=" & Login & ";Pwd=" & Login)
            con.Open()
            Dim cmd As New MySqlCommand("DELETE FROM itemdata; DELETE FROM npcdata; DELETE FROM shopdata; DELETE FROM shopitemdata;" &
                "INSERT INTO itemdata VALUES (100, 'Sword'), (200, 'Shield'), (300, 'Bow');" &
                "INSERT INTO npcdata VALUES (7, 'Trader'), (9, 'Smith');" &
                "INSERT INTO shopdata VALUES (5, 9);" &
                "INSERT INTO shopitemdata VALUES (5, 100, 10, 1), (5, 300, 30, 3), (5, 200, 20, 2)", con)
            cmd.ExecuteNonQuery()
        End Using
        timer.Start()
    End Sub

    ''' <summary>The next modal window whose entry in Shown starts with name gets answer.</summary>
    Protected Sub Answer(ByVal name As String, ByVal answer As Action(Of Form))
        answers.Add(New KeyValuePair(Of String, Action(Of Form))(name, answer))
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        Dim form As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Visible AndAlso f.Modal AndAlso Not handled.Contains(f))
        If form Is Nothing Then Exit Sub
        handled.Add(form)
        AddHandler form.VisibleChanged, AddressOf Hidden
        Dim text As FieldInfo = form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim entry As String = If(text IsNot Nothing, CStr(text.GetValue(form)), If(form.Name = "", form.Text, form.Name))
        Shown.Add(entry)
        Dim index As Integer = answers.FindIndex(Function(a) entry.StartsWith(a.Key, StringComparison.OrdinalIgnoreCase))
        Dim answer As Action(Of Form) = If(index >= 0, answers(index).Value, Sub(f) Return)
        If index >= 0 Then answers.RemoveAt(index)
        ' Answered from the form's own message loop, so that a window the answer opens is answered too.
        form.BeginInvoke(New Action(Sub()
                                        answer(form)
                                        If form.Visible Then form.DialogResult = DialogResult.OK
                                    End Sub))
    End Sub

    Private Sub Hidden(ByVal sender As Object, ByVal e As EventArgs)
        Dim form As Form = CType(sender, Form)
        If form.Visible Then Exit Sub
        handled.Remove(form)
        RemoveHandler form.VisibleChanged, AddressOf Hidden
    End Sub

    ''' <summary>Connects in the Database Settings dialog with the password given.</summary>
    Protected Sub Connect(ByVal password As String)
        Answer("MySQLConnectionDialog", Sub(f)
                                            Forms.MySQLConnectionDialog.MSUser.Text = Login
                                            Forms.MySQLConnectionDialog.MSPass.Text = password
                                            Forms.MySQLConnectionDialog.Button1.PerformClick()
                                        End Sub)
    End Sub

    ''' <summary>Opens the main window and connects as the user does at the start.</summary>
    Protected Sub Start()
        Connect(Login)
        Forms.Form1.Show()
    End Sub

    ''' <summary>Loads a shop through File > Load Shop.</summary>
    Protected Sub LoadShop(ByVal shopId As String)
        Type("Load Shop", shopId)
        Forms.Form1.LoadShopToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>Types text into an InputBox (or closes it with Cancel when text is Nothing).</summary>
    Protected Sub Type(ByVal title As String, ByVal text As String)
        Answer(title, Sub(f)
                          If text Is Nothing Then f.DialogResult = DialogResult.Cancel Else f.Controls.OfType(Of TextBox)().First().Text = text
                      End Sub)
    End Sub

    ''' <summary>Chooses the row index in a chooser's list box and presses OK.</summary>
    Protected Sub Choose(ByVal chooser As String, ByVal index As Integer, Optional ByVal price As Integer = 0)
        Answer(chooser, Sub(f)
                            If chooser = "Item_Chooser" Then Forms.Item_Chooser.Price.Value = price
                            f.Controls.OfType(Of ListBox)().First().SelectedIndex = index
                            f.AcceptButton.PerformClick()
                        End Sub)
    End Sub

    ''' <summary>The item list as "id:price" rows.</summary>
    Protected Function Rows() As String
        Return String.Join(",", Forms.Form1.ItmList.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & ":" & i.SubItems(1).Text))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            f.Dispose()
        Next
    End Sub
End Class
