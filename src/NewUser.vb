Imports System.Data.OleDb
Public Class NewUser
    ''' <summary>
    ''' Built from Application.StartupPath when the form is created, so the database must sit at
    ''' Data\UserDB.accdb beside the program.
    ''' </summary>
    Dim connStr As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Application.StartupPath & "\Data\UserDB.accdb;Jet OLEDB:Database Password=YOUR_DATABASE_PASSWORD;"

    ' frmMain hid itself to open this form; every close brings it back.
    Private Sub NewUser_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Hide()
        frmMain.Show()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Spaces alone pass this check; an empty field shows one "New User" dialog and writes
        ' nothing.
        If txtUsername.Text = "" Or txtPassword.Text = "" Then
            MessageBox.Show("Please Enter Username and Password.", "New User", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim CON As New OleDbConnection(connStr)
        ' The ? marks bind by position, so the values are added in column order; Password is
        ' bracketed because it is a reserved word in Access SQL.
        Dim cmd As New OleDbCommand("INSERT INTO UserLogin (Username, [Password]) VALUES (?, ?)", CON)
        cmd.Parameters.AddWithValue("@Username", txtUsername.Text)
        cmd.Parameters.AddWithValue("@Password", txtPassword.Text)
        CON.Open()
        cmd.ExecuteNonQuery()
        CON.Close()
        MsgBox("User added successfully", vbOKOnly, "Add Succeeded")
        ' Closing runs NewUser_FormClosing, which brings frmMain back.
        Me.Close()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
