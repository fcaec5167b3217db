''' <summary>
''' Works the record list on frmMain after signing in as admin, using the two records each test
''' starts with: Gmail/bob as ID 1 and Bank/alice as ID 2. It checks the grid's columns and context
''' menu, search by the column picked in ComboBox1, adding through frmNew, editing through frmUpdate
''' and deleting behind a confirmation. Each change is checked against both the grid and the table.
''' Cell index 0 is the hidden first column, so account type is cell 1 and user name cell 2.
''' </summary>
Public Class RecordTests
    Inherits FormTest

    <Fact>
    Public Sub TheListShowsEveryRecordUnderItsHeaders()
        SignIn("admin", "admin")
        Dim main = Forms.frmMain
        Assert.False(main.DGV1.Columns(0).Visible)
        Assert.Equal({"Account Type", "Username", "Password", "Email Address", "Email Password"},
                     Enumerable.Range(1, 5).Select(Function(i) main.DGV1.Columns(i).HeaderText))
        Assert.Equal("v 1.0.0.0", main.lblVer.Text)
        Assert.True(main.Timer1.Enabled)

        ' A right-click released over the grid must open ContextMenuStrip1; it is closed again so
        ' it does not stay up.
        Raise(main.DGV1, "OnMouseUp", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
        Assert.True(main.ContextMenuStrip1.Visible)
        main.ContextMenuStrip1.Close()
    End Sub

    <Fact>
    Public Sub SearchFiltersByThePickedColumnAndEmptyTextListsAll()
        SignIn("admin", "admin")
        Dim main = Forms.frmMain
        ' The default column is account type and the match ignores case: "BANK" finds only "Bank".
        main.txtFind.Text = "BANK"
        Assert.Equal("alice", main.DGV1.Rows.Cast(Of DataGridViewRow)().Single().Cells(2).Value)
        main.ComboBox1.SelectedIndex = 1
        ' Index 1 searches user names by part: "bo" finds bob alone.
        main.txtFind.Text = "bo"
        Assert.Equal("Gmail", main.DGV1.Rows.Cast(Of DataGridViewRow)().Single().Cells(1).Value)
        main.ComboBox1.SelectedIndex = 2
        main.txtFind.Text = "bank.org"
        Assert.Equal("alice", main.DGV1.Rows.Cast(Of DataGridViewRow)().Single().Cells(2).Value)
        Assert.Equal("Account Type", main.DGV1.Columns(1).HeaderText)
        main.txtFind.Text = ""
        Assert.Equal(2, main.DGV1.RowCount)
    End Sub

    <Fact>
    Public Sub NewSavesTheRecordButNotWithoutAnAccountType()
        SignIn("admin", "admin")
        Dim main = Forms.frmMain
        main.NewToolStripMenuItem.PerformClick()
        Dim form = Forms.frmNew
        Assert.True(form.Visible)
        form.txtUsername.Text = "carol"
        Answer("OK")
        form.btnSave.PerformClick()
        Assert.Equal({"New"}, Captions)
        ' The missing account type shows one "New" dialog, puts focus on that field and writes
        ' nothing.
        Assert.Same(form.txtAcctype, form.ActiveControl)
        Assert.Equal(2L, Query("SELECT COUNT(*) FROM UserDetails"))

        form.txtAcctype.Text = "Shop"
        form.txtPassword.Text = "pw3"
        form.txtEmail.Text = "carol@shop.org"
        form.txtEPassword.Text = "epw3"
        form.btnSave.PerformClick()
        Assert.False(form.Visible)
        ' SQLite's || joins the five fields so one comparison checks the whole new row.
        Assert.Equal("Shop|carol|pw3|carol@shop.org|epw3", Query("SELECT AccType || '|' || TUsername || '|' || TPassword || '|' || TEmail || '|' || TEPassword FROM UserDetails WHERE ID = 3"))
        Assert.Equal(3, main.DGV1.RowCount)
        Assert.Equal("3", main.lblCount.Text)
    End Sub

    <Fact>
    Public Sub EditOpensTheChosenRecordAndSavesItsChanges()
        SignIn("admin", "admin")
        Dim main = Forms.frmMain
        ' A double-click on row 0 opens frmUpdate with bob's record.
        Raise(main.DGV1, "OnCellDoubleClick", New DataGridViewCellEventArgs(1, 0))
        Assert.Equal("bob", Forms.frmUpdate.txtUsername.Text)
        Forms.frmUpdate.Close()

        ' The Edit menu uses the current cell's row, here row 1, which is alice's record with ID
        ' 2.
        main.DGV1.CurrentCell = main.DGV1.Rows(1).Cells(1)
        main.EditToolStripMenuItem.PerformClick()
        Dim form = Forms.frmUpdate
        Assert.Equal({"2", "Bank", "alice", "pw2", "alice@bank.org", "epw2"},
                     {form.txtID.Text, form.txtAcctype.Text, form.txtUsername.Text, form.txtPassword.Text, form.txtEmail.Text, form.txtEPassword.Text})
        form.txtPassword.Text = "changed"
        form.btnSave.PerformClick()
        Assert.False(form.Visible)
        Assert.Equal("changed", Query("SELECT TPassword FROM UserDetails WHERE ID = 2"))
        ' Record 1 is untouched, so the update reached only its own ID.
        Assert.Equal("pw1", Query("SELECT TPassword FROM UserDetails WHERE ID = 1"))
        Assert.Equal("changed", main.DGV1.Rows(1).Cells(3).Value)

        main.txtFind.Text = "no such record"
        ' With no row listed, Edit opens no frmUpdate.
        main.EditToolStripMenuItem.PerformClick()
        Assert.False(Shown(Of frmUpdate)())
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSelectedRecordOnlyAfterYes()
        SignIn("admin", "admin")
        Dim main = Forms.frmMain
        main.DGV1.Rows(0).Selected = True
        main.txtFind.Focus()
        Dim key = Message.Create(main.txtFind.Handle, &H100, New IntPtr(Keys.Delete), IntPtr.Zero)
        ' &H100 is WM_KEYDOWN; Delete typed in the search box must not start a record delete, so
        ' no dialog appears.
        main.txtFind.PreProcessMessage(key)
        Assert.Empty(Captions)

        Answer("No")
        main.DeleteToolStripMenuItem.PerformClick()
        Assert.Equal(2L, Query("SELECT COUNT(*) FROM UserDetails"))

        Answer("Yes")
        main.DeleteToolStripMenuItem.PerformClick()
        Assert.Equal({"Record Delete", "Record Delete"}, Captions)
        ' Only the selected row 0, bob, is gone.
        Assert.Equal("alice", Query("SELECT group_concat(TUsername) FROM UserDetails"))
        Assert.Equal(1, main.DGV1.RowCount)
        Assert.Equal("1", main.lblCount.Text)
        Assert.False(main.DGV1.Columns(0).Visible)
        Assert.Equal("Email Password", main.DGV1.Columns(5).HeaderText)
    End Sub
End Class
