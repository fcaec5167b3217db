Imports System.Data.OleDb
Public Class frmNew
    Dim connStr As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Application.StartupPath & "\Data\UserDB.accdb;Jet OLEDB:Database Password=YOUR_DATABASE_PASSWORD;"

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Only the account type is required; the other four fields may be left empty and are saved
        ' as empty text.
        If txtAcctype.Text = "" Then
            MessageBox.Show("Please Enter Account Type.", "New", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtAcctype.Focus()
            Exit Sub
        End If
        Dim CON As New OleDbConnection(connStr)
        ' No ID is given, so the database assigns it; in the tests the third record added gets ID
        ' 3.
        Dim cmd As New OleDbCommand("INSERT INTO UserDetails (AccType, TUsername, TPassword, TEmail, TEPassword) VALUES (?, ?, ?, ?, ?)", CON)
        cmd.Parameters.AddWithValue("@AccType", txtAcctype.Text)
        cmd.Parameters.AddWithValue("@TUsername", txtUsername.Text)
        cmd.Parameters.AddWithValue("@TPassword", txtPassword.Text)
        cmd.Parameters.AddWithValue("@TEmail", txtEmail.Text)
        cmd.Parameters.AddWithValue("@TEPassword", txtEPassword.Text)
        CON.Open()
        cmd.ExecuteNonQuery()
        CON.Close()
        ' Refreshed before closing so frmMain's grid and record count include the new row at once.
        frmMain.Refresh_DGV()
        Me.Close()
    End Sub
End Class
