''' <summary>
''' A wrong password must give one "Login" error and leave frmLogin up without frmMain; admin/admin
''' then opens frmMain with both records, the user name and the count, and hides frmLogin.
''' </summary>
Public Class SignInTests
    Inherits FormTest

    <Fact>
    Public Sub SigningInOpensTheRecordsAndAWrongPasswordDoesNot()
        Answer("OK")
        SignIn("admin", "wrong")
        Assert.Equal({"Login"}, Captions)
        Assert.False(Shown(Of frmMain)())
        Assert.True(Forms.frmLogin.Visible)

        SignIn("admin", "admin")
        Dim main = Forms.frmMain
        Assert.True(main.Visible)
        Assert.False(Forms.frmLogin.Visible)
        Assert.Equal(2, main.DGV1.RowCount)
        Assert.Equal("admin", main.lblUser.Text)
        Assert.Equal("2", main.lblCount.Text)
        Assert.Equal("Account Type", main.DGV1.Columns(1).HeaderText)
    End Sub
End Class
