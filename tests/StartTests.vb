''' <summary>
''' Tests the program's startup and its connection dialog. The first test runs the real application
''' start; the dialog is answered with the right login, and Form1's Shown handler records its title
''' and status, then closes the form to end Run. The second test shows that a refused password
''' brings up the server's "Access denied" text. A port typed as "33o6" is refused and set back to
''' 3306, and the status stays "Not Connected". The dialog then opens again from the menu and from
''' the status label. The label opening connects, which turns the status into a green "Connected!".
''' </summary>
Public Class StartTests
    Inherits ShopTest

    <Fact>
    Public Sub Start_OpensDatabaseSettingsThenTheMainWindow()
        Connect(Login)
        AddHandler Forms.Form1.Shown, Sub()
                                          Shown.Add(Forms.Form1.Text & ": " & Forms.Form1.DBStatus.Text)
                                          Forms.Form1.Close()
                                      End Sub
        My.MyProject.Application.Run(New String() {})
        Assert.Equal({"MySQLConnectionDialog", "Shop Maker: Connected!"}, Shown)
    End Sub

    <Fact>
    Public Sub Connect_ShowsTheServersErrorAndSetsABadPortBack()
        Answer("MySQLConnectionDialog", Sub(f)
                                            With Forms.MySQLConnectionDialog
                                                .MSUser.Text = Login
                                                .MSPass.Text = "wrong"
                                                .Button1.PerformClick()
                                                .MSPort.Text = "33o6"
                                            End With
                                        End Sub)
        Forms.Form1.Show()
        Assert.Contains("Access denied for user 'shopmaker'", Shown(1))
        Assert.StartsWith("Ports only have numbers!", Shown(2))
        Assert.Equal("3306", Forms.MySQLConnectionDialog.MSPort.Text)
        Assert.Equal("Not Connected", Forms.Form1.DBStatus.Text)

        ' The dialog opens again from File > Database settings and from the status label.
        Forms.Form1.DatabaseToolStripMenuItem.PerformClick()
        Connect(Login)
        Forms.Form1.DBStatus.PerformClick()
        Assert.Equal(5, Shown.Count)
        Assert.Equal({"MySQLConnectionDialog", "MySQLConnectionDialog"}, Shown.Skip(3))
        Assert.Equal("Connected!", Forms.Form1.DBStatus.Text)
        Assert.Equal(Color.Green, Forms.Form1.DBStatus.ForeColor)
    End Sub
End Class
