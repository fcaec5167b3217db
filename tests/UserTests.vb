''' <summary>
''' Covers the account flows on frmMain's menu, each checked against the UserLogin table, where
''' admin/admin is the only login at the start. Logout returns to an emptied frmLogin, NewUser adds
''' a login that can then sign in, and frmDeleteUser removes one after confirmation so it can no
''' longer sign in.
''' </summary>
Public Class UserTests
    Inherits FormTest

    <Fact>
    Public Sub LogoutClearsTheSignInAndAnotherUserCanSignIn()
        ' A second login is written straight to the table.
        Query("INSERT INTO UserLogin (Username, Password) VALUES ('dave', 'pw')")
        SignIn("admin", "admin")
        Dim main = Forms.frmMain
        main.LogoutToolStripMenuItem.PerformClick()
        Assert.False(main.Visible)
        Assert.True(Forms.frmLogin.Visible)
        ' Joining the two boxes checks that both are empty in one assertion.
        Assert.Equal("", Forms.frmLogin.txtUser.Text & Forms.frmLogin.txtPass.Text)

        SignIn("dave", "pw")
        ' The same frmMain instance comes back, now naming the new user.
        Assert.True(main.Visible)
        Assert.Equal("dave", main.lblUser.Text)
    End Sub

    <Fact>
    Public Sub NewUserSavesAUserWhoCanThenSignIn()
        SignIn("admin", "admin")
        Dim main = Forms.frmMain
        main.NewUserToolStripMenuItem.PerformClick()
        ' Opening NewUser hides frmMain; its Close button brings it back through FormClosing.
        Assert.False(main.Visible)
        Forms.NewUser.btnClose.PerformClick()
        Assert.True(main.Visible)
        main.NewUserToolStripMenuItem.PerformClick()
        Dim form = Forms.NewUser
        form.txtUsername.Text = "erin"
        Answer("OK")
        form.btnSave.PerformClick()
        ' A user name alone is rejected, so only admin remains in the table.
        Assert.Equal(1L, Query("SELECT COUNT(*) FROM UserLogin"))

        form.txtPassword.Text = "secret"
        Answer("OK")
        form.btnSave.PerformClick()
        Assert.Equal({"New User", "Add Succeeded"}, Captions)
        Assert.False(form.Visible)
        Assert.True(main.Visible)
        main.LogoutToolStripMenuItem.PerformClick()
        SignIn("erin", "secret")
        Assert.Equal("erin", main.lblUser.Text)
    End Sub

    <Fact>
    Public Sub DeleteUserRemovesTheChosenUserOnlyAfterYes()
        Query("INSERT INTO UserLogin (Username, Password) VALUES ('dave', 'pw')")
        SignIn("admin", "admin")
        Dim main = Forms.frmMain
        main.DeleteUserToolStripMenuItem.PerformClick()
        Dim form = Forms.frmDeleteUser
        Assert.False(main.Visible)
        ' Each item's first three subitems are ID, user name and password.
        Assert.Equal({"1 admin admin", "2 dave pw"},
                     form.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) String.Join(" ", i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Take(3).Select(Function(s) s.Text))))
        form.ListView1.Items(1).Selected = True
        Answer("No")
        form.Button1.PerformClick()
        Assert.Equal(2, form.ListView1.Items.Count)

        ' "Yes" confirms the removal and "OK" dismisses the success message.
        Answer("Yes", "OK")
        form.Button1.PerformClick()
        Assert.Equal({"Are you sure?", "Are you sure?", "Remove Succeeded"}, Captions)
        Assert.Equal("admin", form.ListView1.Items.Cast(Of ListViewItem)().Single().SubItems(1).Text)
        Assert.Equal("admin", Query("SELECT group_concat(Username) FROM UserLogin"))

        form.Button2.PerformClick()
        Assert.True(main.Visible)
        main.LogoutToolStripMenuItem.PerformClick()
        Answer("OK")
        ' The removed user is refused with a "Login" error and frmMain stays hidden.
        SignIn("dave", "pw")
        Assert.Equal({"Are you sure?", "Are you sure?", "Remove Succeeded", "Login"}, Captions)
        Assert.False(main.Visible)
    End Sub
End Class
