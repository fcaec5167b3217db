' Loads every row of the UserDetails table from an Access database over OLE DB into the grid DGV1,
' then lets the user filter it, open records for editing, delete them, and reach the backup,
' update, user and login forms. One shared connection, CON, serves loading, deleting and
' filtering. Loading and Refresh_DGV let the data adapter open and close it. The delete and filter
' paths open it only when it is closed and close it themselves. Each rebinding of the grid raises
' DGV1_DataBindingComplete, which sets the headers again. All the grid code depends on column
' positions: 0 is the hidden ID, then account type, username, password, email and email password.
Imports System.Data.OleDb
Public Class frmMain


    Private PopupMenu As ContextMenuStrip = New ContextMenuStrip

    ' Retrieve the application path.
    Dim apppath As String = Application.StartupPath
    ''' <summary>
    ''' Passed to the updater as its last argument.
    ''' </summary>
    Dim webversionurl As String = "https://updates.example/passworddiary/Update.txt"
    Dim appversion As String = My.Application.Info.Version.ToString
    Dim appname As String = My.Application.Info.AssemblyName

   
    ''' <summary>
    ''' Points to Data\UserDB.accdb under the startup folder through the ACE 12 provider; the
    ''' Connection property also uses it to build separate connections.
    ''' </summary>
    Dim connStr As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Application.StartupPath & "\Data\UserDB.accdb;Jet OLEDB:Database Password=YOUR_DATABASE_PASSWORD;"
    ''' <summary>
    ''' Shared by the load, delete, refresh and filter code, which each check or rely on its
    ''' open/closed state.
    ''' </summary>
    Dim CON As New OleDb.OleDbConnection(connStr)

    ''' <summary>
    ''' End stops the whole process at once, so forms that are hidden, such as the login form,
    ''' cannot keep it running.
    ''' </summary>
    Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        End
    End Sub

    ''' <summary>
    ''' Delete in the search box edits its text instead of reaching the Delete menu items' shortcut.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        If keyData = Keys.Delete AndAlso txtFind.Focused Then Return False
        ' All other keys, and Delete when the search box lacks focus, go through normal handling,
        ' so the menu shortcuts still work.
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub frmMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.WindowState = FormWindowState.Minimized
        End If
    End Sub

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim SQL As String = "select * from UserDetails"
        Dim DA As New OleDbDataAdapter(SQL, CON)
        Dim DT As DataTable = New DataTable("UserDetails")
        ' CON is closed here, so Fill opens it for the query and closes it again afterwards.
        DA.Fill(DT)
        DGV1.DataSource = DT

        txtFind.AutoCompleteCustomSource.Clear()
        ' This is the last column index, and the loop runs up to and including it: 3 rows of 6
        ' columns add 18 suggestion entries, from the ID and password columns as well.
        Dim ColsCnt As Integer = DT.Columns.Count - 1
        Dim row As DataRow
        For Each row In DT.Rows
            For i As Integer = 0 To ColsCnt
                txtFind.AutoCompleteCustomSource.Add(row(i).ToString)
            Next
        Next
        DGV1.DefaultCellStyle.Font = New Font("Segoe UI", 10, FontStyle.Regular, GraphicsUnit.Point)
        ' Columns are addressed by position, so the table must have at least six columns in this
        ' order.
        DGV1.Columns(0).Visible = False
        DGV1.Columns(1).HeaderText = "Account Type"
        DGV1.Columns(2).HeaderText = "Username"
        DGV1.Columns(3).HeaderText = "Password"
        DGV1.Columns(4).HeaderText = "Email Address"
        DGV1.Columns(5).HeaderText = "Email Password"
       
        DGV1.Columns(1).HeaderCell.Style.Font = New Font("Arial", 9, FontStyle.Bold)
        DGV1.Columns(2).HeaderCell.Style.Font = New Font("Arial", 9, FontStyle.Bold)
        DGV1.Columns(3).HeaderCell.Style.Font = New Font("Arial", 9, FontStyle.Bold)
        DGV1.Columns(4).HeaderCell.Style.Font = New Font("Arial", 9, FontStyle.Bold)
        DGV1.Columns(5).HeaderCell.Style.Font = New Font("Arial", 9, FontStyle.Bold)
       
        lblCount.Text = DGV1.RowCount
        DGV1.AutoResizeColumns()


        lblVer.Text = "v " & Me.ProductVersion

        lblDateTime.Text = Now
        ' Reads the login form's text box directly, so this must run before logout clears that
        ' box.
        lblUser.Text = frmLogin.txtUser.Text

        NotifyIcon1.BalloonTipTitle = "Welcome Password Diary"
        NotifyIcon1.BalloonTipText = "Logged in As: " & frmLogin.txtUser.Text
        NotifyIcon1.ShowBalloonTip(30)
        ' Index 0 selects the account type filter; txtFind_TextChanged maps index 0, 1 and 2 to
        ' AccType, TUsername and TEmail.
        ComboBox1.SelectedIndex = 0

    End Sub


    ''' <summary>
    ''' This edits the current row. On an empty grid CurrentRow is Nothing and nothing opens.
    ''' </summary>
    Private Sub DataUpdate()
        If DGV1.CurrentRow Is Nothing Then Exit Sub
        ' Works on the frmUpdate default instance; the hidden ID in cell 0 is what tells that form
        ' which record it holds.
        frmUpdate.Show()
        frmUpdate.txtID.Text = DGV1.CurrentRow.Cells(0).Value.ToString
        frmUpdate.txtAcctype.Text = DGV1.CurrentRow.Cells(1).Value.ToString
        frmUpdate.txtUsername.Text = DGV1.CurrentRow.Cells(2).Value.ToString
        frmUpdate.txtPassword.Text = DGV1.CurrentRow.Cells(3).Value.ToString
        frmUpdate.txtEmail.Text = DGV1.CurrentRow.Cells(4).Value.ToString
        frmUpdate.txtEPassword.Text = DGV1.CurrentRow.Cells(5).Value.ToString
       
    End Sub


    ''' <summary>
    ''' e.RowIndex is -1 for a header double-click, which opens nothing.
    ''' </summary>
    Private Sub DGV1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV1.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        frmUpdate.Show()
        ' Same field mapping as DataUpdate, but it reads the double-clicked row, not the current
        ' row.
        frmUpdate.txtID.Text = DGV1.Rows(e.RowIndex).Cells(0).Value.ToString
        frmUpdate.txtAcctype.Text = DGV1.Rows(e.RowIndex).Cells(1).Value.ToString
        frmUpdate.txtUsername.Text = DGV1.Rows(e.RowIndex).Cells(2).Value.ToString
        frmUpdate.txtPassword.Text = DGV1.Rows(e.RowIndex).Cells(3).Value.ToString
        frmUpdate.txtEmail.Text = DGV1.Rows(e.RowIndex).Cells(4).Value.ToString
        frmUpdate.txtEPassword.Text = DGV1.Rows(e.RowIndex).Cells(5).Value.ToString
       
    End Sub

    ''' <summary>
    ''' This deletes only the first selected row. If no row is selected, SelectedRows(0) throws
    ''' inside the Try, nothing is deleted and the error is shown.
    ''' </summary>
    Private Sub DataDelete()
        Dim dr As DialogResult = MessageBox.Show("Are you sure you want to Delete record?", "Record Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' The dialog offers only Yes and No, so any answer other than No goes on to the delete.
        If dr = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        Try
            Dim cmd As New OleDbCommand()
            ' OLE DB binds ? placeholders by position, so the "@ID" name is only a label and the
            ' order in which parameters are added is what counts.
            cmd.CommandText = "DELETE FROM UserDetails WHERE ID = ?;"
            cmd.Parameters.AddWithValue("@ID", DGV1.SelectedRows(0).Cells(0).Value)
            If CON.State = ConnectionState.Closed Then
                CON.Open()
            End If
            cmd.Connection = CON
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' Runs on success and on failure alike, leaving CON closed for the adapter fills that
            ' follow.
            CON.Close()
        End Try
        ' Runs whether or not the delete succeeded, so the grid always shows the table as it
        ' stands.
        Refresh_DGV()
    End Sub

    ''' <summary>
    ''' Reloads the grid and the record count after a record is added, edited or deleted.
    ''' </summary>
    Public Sub Refresh_DGV()
        ' Binds a fresh, unfiltered table, so any search filter that was on the grid is dropped
        ' and every row comes back.
        Dim DA As New OleDbDataAdapter("select * from UserDetails", CON)
        Dim DT As DataTable = New DataTable("UserDetails")
        DA.Fill(DT)
        DGV1.DataSource = DT
        lblCount.Text = DGV1.RowCount
    End Sub

    ''' <summary>
    ''' Mono's grid makes new columns each time DataSource is set, where .NET keeps the bound ones, so
    ''' the headers, their fonts and the hidden ID column that frmMain_Load set are set again here.
    ''' </summary>
    Private Sub DGV1_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles DGV1.DataBindingComplete
        ' Also fires after the filter in txtFind_TextChanged rebinds the grid, so filtered results
        ' get the same headers.
        DGV1.Columns(0).Visible = False
        DGV1.Columns(1).HeaderText = "Account Type"
        DGV1.Columns(2).HeaderText = "Username"
        DGV1.Columns(3).HeaderText = "Password"
        DGV1.Columns(4).HeaderText = "Email Address"
        DGV1.Columns(5).HeaderText = "Email Password"
        For i As Integer = 1 To 5
            DGV1.Columns(i).HeaderCell.Style.Font = New Font("Arial", 9, FontStyle.Bold)
        Next
    End Sub

    Private Sub checkforupdate()
        ' Process.Start takes the file name whole, so a startup path with spaces needs no quotes.
        Dim updaterPath = Application.StartupPath & "\SFUpdate.exe"
        ' Space-separated arguments in this order: base update address, quoted application folder,
        ' assembly name, version, version file address; the quotes keep a folder that contains
        ' spaces as one argument.
        Dim argument = "https://updates.example/passworddiary/ " & ControlChars.Quote & apppath & ControlChars.Quote & " " & appname & " " & appversion & " " & webversionurl
        ' Process.Start returns without waiting, so this form keeps running while the updater
        ' works.
        Process.Start(updaterPath, argument)

    End Sub

    ''' <summary>
    ''' Each action here is wired to two menu items (with and without the 1 suffix) that call the
    ''' same code, so a change to one item's behaviour belongs in the shared method or in both
    ''' handlers.
    ''' </summary>
    Private Sub NewToolStripMenuItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem1.Click
        frmNew.Show()
    End Sub

    Private Sub UpdateToolStripMenuItem1_Click_1(sender As Object, e As EventArgs) Handles UpdateToolStripMenuItem1.Click
        DataUpdate()
    End Sub

    Private Sub DeleteToolStripMenuItem1_Click_1(sender As Object, e As EventArgs) Handles DeleteToolStripMenuItem1.Click
        DataDelete()
    End Sub

    Private Sub CloseToolStripMenuItem1_Click_1(sender As Object, e As EventArgs) Handles CloseToolStripMenuItem1.Click
        End
    End Sub

    Private Sub BackupRestoreToolStripMenuItem1_Click_1(sender As Object, e As EventArgs) Handles BackupRestoreToolStripMenuItem1.Click
        frmBackupRestore.Show()
    End Sub

    Private Sub DGV1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DGV1.MouseUp
        If e.Button = MouseButtons.Right Then
            ' e.Location is relative to the grid, which matches the control passed to Show, so the
            ' menu opens at the pointer.
            ContextMenuStrip1.Show(DGV1, e.Location)
        End If
    End Sub
    Private Sub frmMain_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        If e.Button = MouseButtons.Right Then

            ContextMenuStrip1.Show(Me, e.Location)

        End If
    End Sub

    Private Sub NewUserToolStripMenuItem1_Click_1(sender As Object, e As EventArgs) Handles NewUserToolStripMenuItem1.Click
        ' The main form is only hidden and stays loaded; the tray icon double-click can show it
        ' again.
        NewUser.Show()
        Me.Hide()
    End Sub


    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseToolStripMenuItem.Click
        End
    End Sub

    Private Sub NewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewToolStripMenuItem.Click
        frmNew.Show()
    End Sub

    Private Sub EditToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditToolStripMenuItem.Click
        DataUpdate()
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteToolStripMenuItem.Click
        DataDelete()
    End Sub

    Private Sub NewUserToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewUserToolStripMenuItem.Click
        NewUser.Show()
        Me.Hide()
    End Sub

    Private Sub CheckForUpdateToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles CheckForUpdateToolStripMenuItem.Click
        checkforupdate()
    End Sub
    Private Sub BackupRestoreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackupRestoreToolStripMenuItem.Click
        frmBackupRestore.Show()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Start()
        ' Now is turned into text with the current culture's date and time format.
        lblDateTime.Text = Now()
    End Sub

    Function GetData() As DataView
        ' The column name comes from the combo box text placed into the SQL; only the search value
        ' is passed as a parameter.
        Dim sql As String = "SELECT * FROM UserDetails WHERE " & ComboBox1.Text & " Like  ?"
        Dim ds As New DataSet
        Try
            Dim cmdData As New OleDbCommand
            Dim adpData As New OleDbDataAdapter
            cmdData.CommandText = sql
            ' The % wildcards on each side make this a substring match: "ma" becomes "%ma%".
            cmdData.Parameters.AddWithValue("@Find", "%" & txtFind.Text & "%")
            ' The Connection property returns a new connection that is already open, and the
            ' caller owns it.
            cmdData.Connection = Me.Connection
            adpData.SelectCommand = cmdData
            adpData.Fill(ds)
            Return ds.Tables(0).DefaultView
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Writes matching rows into the existing grid cells by position, starting at row 0, instead of
    ''' rebinding. The grid must already have at least as many rows as there are matches, rows past
    ''' the last match keep their old values, and the ID in column 0 is not written.
    ''' </summary>
    Sub SearchRecords()
        Dim cmdsearch As New OleDbCommand
        Dim rowID As Integer = 0
        Dim rdr As OleDbDataReader

        If ComboBox1.Text = "Account Type" Then
            With cmdsearch
                .Connection = CON
                .CommandText = "SELECT * FROM UserDetails WHERE AccType like ?"
                .Parameters.AddWithValue("@Find", "%" & txtFind.Text & "%")
            End With

            ' ExecuteReader does not open the connection, so CON must already be open when this
            ' runs.
            rdr = cmdsearch.ExecuteReader

            If rdr.HasRows Then
                While rdr.Read
                    DGV1.Item(1, rowID).Value = rdr(1)
                    DGV1.Item(2, rowID).Value = rdr(2)
                    DGV1.Item(3, rowID).Value = rdr(3)
                    DGV1.Item(4, rowID).Value = rdr(4)
                    DGV1.Item(5, rowID).Value = rdr(5)
                    rowID = rowID + 1
                End While
            End If

        ElseIf ComboBox1.Text = "Username" Then
            With cmdsearch
                .Connection = CON
                .CommandText = "SELECT * FROM UserDetails WHERE TUsername like ?"
                .Parameters.AddWithValue("@Find", "%" & txtFind.Text & "%")
            End With

            rdr = cmdsearch.ExecuteReader

            If rdr.HasRows Then
                While rdr.Read
                    DGV1.Item(1, rowID).Value = rdr(1)
                    DGV1.Item(2, rowID).Value = rdr(2)
                    DGV1.Item(3, rowID).Value = rdr(3)
                    DGV1.Item(4, rowID).Value = rdr(4)
                    DGV1.Item(5, rowID).Value = rdr(5)
                    rowID = rowID + 1

                End While
            End If

        ElseIf ComboBox1.Text = "Email" Then
            With cmdsearch
                .Connection = CON
                .CommandText = "SELECT * FROM UserDetails WHERE TEmail like ?"
                .Parameters.AddWithValue("@Find", "%" & txtFind.Text & "%")
            End With

            rdr = cmdsearch.ExecuteReader

            If rdr.HasRows Then
                While rdr.Read
                    DGV1.Item(1, rowID).Value = rdr(1)
                    DGV1.Item(2, rowID).Value = rdr(2)
                    DGV1.Item(3, rowID).Value = rdr(3)
                    DGV1.Item(4, rowID).Value = rdr(4)
                    DGV1.Item(5, rowID).Value = rdr(5)
                    rowID = rowID + 1
                End While
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs a new query on every keystroke. An empty box sends "%%", which matches every row whose
    ''' searched field is not null.
    ''' </summary>
    Private Sub txtFind_TextChanged(sender As Object, e As EventArgs) Handles txtFind.TextChanged

        If CON.State = ConnectionState.Closed Then
            ' Because CON is opened here, Fill leaves it open, so each branch closes it explicitly
            ' after filling.
            CON.Open()
        End If

        If ComboBox1.SelectedIndex = 0 Then
            Dim da As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM UserDetails WHERE AccType Like  ?", CON)
            da.SelectCommand.Parameters.AddWithValue("@Find", "%" & txtFind.Text & "%")
            Dim dt As DataTable = New DataTable()
            da.Fill(dt)
            ' Rebinding raises DataBindingComplete, which hides the ID and sets the headers again.
            DGV1.DataSource = dt
            CON.Close()

        ElseIf ComboBox1.SelectedIndex = 1 Then
            Dim da As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM UserDetails WHERE TUsername Like  ?", CON)
            da.SelectCommand.Parameters.AddWithValue("@Find", "%" & txtFind.Text & "%")
            Dim dt As DataTable = New DataTable()
            da.Fill(dt)
            DGV1.DataSource = dt
            CON.Close()
        ElseIf ComboBox1.SelectedIndex = 2 Then
            Dim da As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM UserDetails WHERE TEmail Like  ?", CON)
            da.SelectCommand.Parameters.AddWithValue("@Find", "%" & txtFind.Text & "%")
            Dim dt As DataTable = New DataTable()
            da.Fill(dt)
            DGV1.DataSource = dt
            CON.Close()
        End If

    End Sub

    Private ReadOnly Property Connection() As OleDbConnection
        Get
            ' Each Get opens a new, separate connection instead of using CON.
            Dim cn As New OleDbConnection(connStr)
            cn.Open()
            Return cn
        End Get
    End Property

    Private Sub LogoutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LogoutToolStripMenuItem.Click
        Me.Hide()
        frmLogin.Show()
        ' Clearing the fields makes the next login start blank; they also supply the name shown in
        ' frmMain_Load.
        frmLogin.txtUser.Text = ""
        frmLogin.txtPass.Text = ""
        frmLogin.txtUser.Focus()
    End Sub

    Private Sub LogoutToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles LogoutToolStripMenuItem1.Click
        Me.Hide()
        frmLogin.Show()
        frmLogin.txtUser.Text = ""
        frmLogin.txtPass.Text = ""
        frmLogin.txtUser.Focus()
    End Sub

    Private Sub CheckForUpdateToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles CheckForUpdateToolStripMenuItem1.Click
        checkforupdate()
    End Sub

    
    Private Sub NotifyIcon1_DoubleClick(sender As Object, e As EventArgs) Handles NotifyIcon1.DoubleClick
        ' Brings back the main form after the new user, delete user or logout actions have hidden
        ' it.
        Me.Show()
    End Sub

    Private Sub DeleteUserToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteUserToolStripMenuItem.Click
        ' Hides the main form before showing the delete user form, in the same way as the new user
        ' and logout actions.
        Me.Hide()
        frmDeleteUser.Show()
    End Sub

    Private Sub DeleteUserToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles DeleteUserToolStripMenuItem1.Click
        Me.Hide()
        frmDeleteUser.Show()
    End Sub
End Class
