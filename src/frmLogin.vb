Imports System.Data.OleDb
Public Class frmLogin
    Dim connStr As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Application.StartupPath & "\Data\UserDB.accdb;Jet OLEDB:Database Password=YOUR_DATABASE_PASSWORD;"

    Private Sub btnLogin_Click(sender As Object, e As EventArgs) Handles btnLogin.Click
        ' An empty field shows a "Login" error and stops here.
        If txtUser.Text = "" Or txtPass.Text = "" Then
            MessageBox.Show("Please Enter Username and Password.", "Login", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim CON As New OleDbConnection(connStr)
        ' A row must match both the user name and the password; the ? marks bind in the order the
        ' values are added.
        Dim cmd As New OleDbCommand("SELECT * FROM UserLogin WHERE Username = ? AND [Password] = ?", CON)
        cmd.Parameters.AddWithValue("@Username", txtUser.Text)
        cmd.Parameters.AddWithValue("@Password", txtPass.Text)
        CON.Open()
        Dim rdr As OleDbDataReader = cmd.ExecuteReader()
        ' Only whether any row matched is used, and it is taken before the reader and connection
        ' are closed.
        Dim found As Boolean = rdr.HasRows
        rdr.Close()
        CON.Close()
        If Not found Then
            MessageBox.Show("Invalid Username or Password.", "Login", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' frmMain's Load reads txtUser only the first time; a later sign-in names its user here.
        frmMain.Show()
        frmMain.lblUser.Text = txtUser.Text
        ' Hidden rather than closed, so this same instance is the one shown again after a logout.
        Me.Hide()
    End Sub
End Class
