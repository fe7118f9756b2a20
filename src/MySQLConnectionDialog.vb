Imports MySql.Data.MySqlClient
Public Class MySQLConnectionDialog

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim con As New MySqlConnection
        Dim builder As New MySqlConnectionStringBuilder

        builder("Server") = MSHost.Text
        builder("Port") = MSPort.Text
        builder("Database") = MSDB.Text
        builder("Uid") = MSUser.Text
        builder("Pwd") = MSPass.Text
        con.ConnectionString = builder.ConnectionString

        Try
            con.Open()
        Catch wtf As MySqlException
            MsgBox("Can't connect to the server! Error message: " + wtf.Message + " (Error code " + wtf.Number.ToString + ")", , " FUUUUUUUUU-")
        End Try

        ' A caught MySqlException leaves the connection closed, so this State check keeps a failed
        ' attempt from marking the main window connected.
        If con.State = ConnectionState.Open Then
            Form1.DBStatus.Text = "Connected!"
            Form1.DBStatus.ForeColor = Color.Green
            con.Close()
            Me.Close()
        End If

    End Sub

    Private Sub MSPort_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MSPort.TextChanged
        If Not IsNumeric(MSPort.Text) Then
            MsgBox("Ports only have numbers! Use the default port if you don't know wich port your server uses.", , ":O")
            ' An emptied box also fails IsNumeric. Setting Text raises TextChanged again, which
            ' stops here because "3306" is numeric.
            MSPort.Text = "3306"
            MSPort.Focus()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

End Class
