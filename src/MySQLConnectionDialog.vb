Imports MySql.Data.MySqlClient
Public Class MySQLConnectionDialog

    ' Opens a connection with these settings. One that fails shows the server's error and stays closed.
    Function OpenConnection() As MySqlConnection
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
        Return con
    End Function

    ' Runs a query on the database of these settings, with @id set to id. When the connection fails
    ' the table stays empty.
    Function ReadTable(ByVal sql As String, Optional ByVal id As Object = Nothing) As DataTable
        Dim table As New DataTable
        Using con As MySqlConnection = OpenConnection()
            If con.State = ConnectionState.Open Then
                Dim cmd As New MySqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@id", id)
                table.Load(cmd.ExecuteReader)
            End If
        End Using
        Return table
    End Function

    ' Lists the names of a query's rows (id, name) in box, and their ids in ids in the same order.
    Sub ListNames(ByVal sql As String, ByVal box As ListBox, ByVal ids As List(Of Integer))
        box.Items.Clear()
        ids.Clear()
        For Each row As DataRow In ReadTable(sql).Rows
            ids.Add(CInt(row(0)))
            box.Items.Add(row(1))
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim con As MySqlConnection = OpenConnection()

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
