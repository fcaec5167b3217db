''' <summary>
''' Exercises frmBackupRestore, opened from frmMain's menu after signing in, against a scratch
''' BackupTest folder holding a small text file named diary.accdb and an empty "to" folder. Backup
''' must ask for a source first, then copy it under the given name plus .accdb and not overwrite
''' that copy later. Restore must ask for both paths, confirm before copying and confirm again
''' before replacing an existing file. Queued answers click the dialogs' buttons, and Captions
''' records each dialog's title in order.
''' </summary>
Public Class BackupTests
    Inherits FormTest

    Private ReadOnly Folder As String = IO.Path.Combine(Application.StartupPath, "BackupTest")

    Public Sub New()
        ' Each test gets a new instance, so the folder is wiped and rebuilt every time; the base
        ' constructor has already made the database.
        If IO.Directory.Exists(Folder) Then IO.Directory.Delete(Folder, True)
        IO.Directory.CreateDirectory(IO.Path.Combine(Folder, "to"))
        IO.File.WriteAllText(IO.Path.Combine(Folder, "diary.accdb"), "records")
    End Sub

    Private Function OpenFromMenu() As Password_Diary.frmBackupRestore
        SignIn("admin", "admin")
        Forms.frmMain.BackupRestoreToolStripMenuItem.PerformClick()
        Return Forms.frmBackupRestore
    End Function

    <Fact>
    Public Sub BackupCopiesTheDatabaseUnderTheGivenNameOnce()
        Dim form = OpenFromMenu()
        form.TextBoxDestination.Text = IO.Path.Combine(Folder, "to")
        form.TextBoxFileName.Text = "monday"
        Answer("OK")
        form.ButtonBackup.PerformClick()
        ' With no source chosen, one "Backup" dialog appears and focus moves to ButtonSource.
        Assert.Same(form.ButtonSource, form.ActiveControl)

        form.TextBoxSource.Text = IO.Path.Combine(Folder, "diary.accdb")
        Answer("OK")
        form.ButtonBackup.PerformClick()
        Dim backup = IO.Path.Combine(Folder, "to", "monday.accdb")
        Assert.Equal("records", IO.File.ReadAllText(backup))

        IO.File.WriteAllText(IO.Path.Combine(Folder, "diary.accdb"), "changed")
        Answer("OK")
        form.ButtonBackup.PerformClick()
        ' The third click shows a dialog with an empty caption and leaves the first copy, so the
        ' changed source is not written over it.
        Assert.Equal({"Backup", "Backup", ""}, Captions)
        Assert.Equal("records", IO.File.ReadAllText(backup))
    End Sub

    <Fact>
    Public Sub RestoreCopiesTheBackupAndAsksBeforeReplacing()
        Dim form = OpenFromMenu()
        form.TextBoxRestoreDestination.Text = IO.Path.Combine(Folder, "to")
        Answer("OK")
        form.ButtonRestore.PerformClick()
        Assert.Same(form.ButtonRestoreBackup, form.ActiveControl)

        form.TextBoxRestoreDestination.Text = ""
        form.TextBoxRestoreBackup.Text = IO.Path.Combine(Folder, "diary.accdb")
        Answer("OK")
        form.ButtonRestore.PerformClick()
        Assert.Equal({"Restore", "Restore"}, Captions)
        Assert.Same(form.ButtonRestoreDestination, form.ActiveControl)

        form.TextBoxRestoreDestination.Text = IO.Path.Combine(Folder, "to")
        Dim restored = IO.Path.Combine(Folder, "to", "diary.accdb")
        ' With the destination file absent, "No" to the confirmation copies nothing.
        Answer("No")
        form.ButtonRestore.PerformClick()
        Assert.False(IO.File.Exists(restored))

        Answer("Yes")
        form.ButtonRestore.PerformClick()
        Assert.Equal("records", IO.File.ReadAllText(restored))

        IO.File.WriteAllText(restored, "newer")
        ' The file now exists, so a second question follows; "No" there keeps the newer content.
        Answer("Yes", "No")
        form.ButtonRestore.PerformClick()
        Assert.Equal("newer", IO.File.ReadAllText(restored))
        Answer("Yes", "Yes")
        form.ButtonRestore.PerformClick()
        Assert.Equal("records", IO.File.ReadAllText(restored))

        ' The backup chosen is the very file it would replace.
        form.TextBoxRestoreBackup.Text = restored
        Answer("Yes", "Yes")
        form.ButtonRestore.PerformClick()
        Assert.Equal("records", IO.File.ReadAllText(restored))
    End Sub

    <Fact>
    Public Sub CancelAndEscapeCloseTheForm()
        Dim form = OpenFromMenu()
        ' Once this form is disposed, Forms.frmBackupRestore hands back a new instance.
        form.Button1.PerformClick()
        Assert.True(form.IsDisposed)
        form = Forms.frmBackupRestore
        form.Show()
        Raise(form, "OnKeyDown", New KeyEventArgs(Keys.Escape))
        Assert.True(form.IsDisposed)
    End Sub
End Class
