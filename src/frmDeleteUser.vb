' Lists every row of the UserLogin table from an Access database in a details-view grid and
' deletes the selected user after a yes/no confirmation. On load the table is read into a DataSet,
' one header is added per table column, and each row becomes a list item. Deleting takes the first
' sub-item of the selected row as the ID parameter, then drops that row from the grid. Closing the
' form or pressing Button2 hides it and shows frmMain.
Imports System.Data
Imports System.Data.OleDb
Public Class frmDeleteUser
    Dim connStr As String = ("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Application.StartupPath & "\Data\UserDB.accdb;" & "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;")
    Dim CON As New OleDbConnection(connStr)
    Dim conn As OleDbConnection
    Dim cmd As OleDbCommand
    Dim da As OleDbDataAdapter
    Dim ds As DataSet
    ''' <summary>
    ''' Holds one row's values at a time; its 101 slots bound how many columns a row can have.
    ''' </summary>
    Dim itemcoll(100) As String
    Private Sub frmDeleteUser_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Hide()
        frmMain.Show()
    End Sub
    Private Sub frmDeleteUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ListView1.View = View.Details
        ListView1.GridLines = True
        conn = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Application.StartupPath & "\Data\UserDB.accdb;" & "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;")
        Dim i As Integer
        Dim j As Integer
        Dim sql As String = "select * from UserLogin"
        cmd = New OleDbCommand(sql, conn)
        da = New OleDbDataAdapter(cmd)
        ds = New DataSet
        ' Fill opens and closes the closed connection by itself.
        da.Fill(ds, "UserLogin")
        Dim lvi As ListViewItem
        i = 0
        j = 0
        For i = 0 To ds.Tables(0).Columns.Count - 1 Step 1
            ListView1.Columns.Add(ds.Tables(0).Columns(i).ColumnName.ToString())
        Next
        For i = 0 To ds.Tables(0).Rows.Count - 1 Step 1
            For j = 0 To ds.Tables(0).Columns.Count - 1 Step 1
                ' Each row overwrites slots 0 to Columns.Count - 1; with 3 columns, slots 0, 1 and
                ' 2 are reused for every row.
                itemcoll(j) = ds.Tables(0).Rows(i).Item(j).ToString
            Next
            lvi = New ListViewItem(itemcoll)
            ListView1.Items.Add(lvi)
        Next
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Hide()
        frmMain.Show()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        conn = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Application.StartupPath & "\Data\UserDB.accdb;" & "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;")
        ' With nothing selected the method returns before asking anything.
        If (ListView1.SelectedItems.Count <= 0) Then
            Exit Sub
        End If
        ' Only the first selected index is used.
        Dim index As Integer = ListView1.SelectedIndices(0)

        Try
            Dim answer As MsgBoxResult = MsgBox("Are you sure you want to delete this User? You can't Undo", vbYesNo, "Are you sure?")


            If (answer = vbYes) Then
                conn.Open()
                Dim cmd As New OleDbCommand("delete from UserLogin where ID=?", conn)
                ' OleDb binds parameters by position, so the "?" name carries no meaning.
                cmd.Parameters.AddWithValue("?", ListView1.Items(index).SubItems(0).Text)
                cmd.ExecuteNonQuery()
                MsgBox("User removed successfully", vbOKOnly, "Remove Succeeded")
                ' This runs only if the delete did not throw; on failure the Catch shows the
                ' message and the row stays listed.
                ListView1.Items.RemoveAt(index)
                ListView1.Refresh()
            Else
                Exit Sub
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' This runs on the No branch too, since Exit Sub inside Try still passes through
            ' Finally.
            conn.Close()

        End Try
        ListView1.Update()
        Exit Sub

    End Sub
End Class
