''' <summary>
''' Copies an Access database file (.mdb or .accdb) into a chosen folder under a new name as a
''' backup, and copies a backup file back into a chosen folder under its own name. The picker
''' buttons only fill text boxes, and the Backup and Restore handlers read those boxes, refuse to go
''' on while one is empty, and then do the file work through System.IO. Each picker, backup and
''' restore handler catches any exception and shows only its message, so a failed copy leaves the
''' form open with its inputs kept. The form closes from Button1 or the Escape key.
''' </summary>
Public Class frmBackupRestore

    Private Sub ButtonSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSource.Click
        Try
            Dim OpenFileDialog As New OpenFileDialog
            ' Two filter entries are given, and FilterIndex is 1-based, so the dialog opens on the
            ' .mdb entry; the chosen full path goes into TextBoxSource for ButtonBackup_Click to
            ' read.
            OpenFileDialog.Filter = "Microsoft Access Database(2002-2003) (*.mdb)|*.mdb|Microsoft Access Database(2007-2009) (*.accdb)|*.accdb"
            OpenFileDialog.FilterIndex = 1

            If OpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                TextBoxSource.Text = OpenFileDialog.FileName
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ButtonDestination_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDestination.Click
        Try
            ' Only the folder path is kept here; ButtonBackup_Click adds the separator, file name
            ' and extension itself.
            Dim FolderBrowserDialog As New FolderBrowserDialog

            If FolderBrowserDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                TextBoxDestination.Text = FolderBrowserDialog.SelectedPath
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ButtonBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBackup.Click
        Try
            ' The checks run in field order, and the first empty field stops the backup and moves
            ' focus to the control that fills it, so at most one message is shown per click.
            If TextBoxSource.Text = "" Then
                MessageBox.Show("Please Select Database Source.", "Backup", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ButtonSource.Focus()
                Exit Sub
            End If
            If TextBoxDestination.Text = "" Then
                MessageBox.Show("Please Select Database Destination.", "Backup", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ButtonDestination.Focus()
                Exit Sub
            End If
            If TextBoxFileName.Text = "" Then
                MessageBox.Show("Please Enter File Name.", "Backup", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TextBoxFileName.Focus()
                Exit Sub
            End If

            Dim Extension As String
            ' The extension is the text after the last dot of the source path, so a backup keeps
            ' the source's format. For example, "C:\data\shop.accdb" gives "accdb".
            Extension = TextBoxSource.Text.Substring(TextBoxSource.Text.LastIndexOf(".") + 1)
            ' With destination "E:\bak", file name "shop_copy" and extension "mdb", the target is
            ' "E:\bak\shop_copy.mdb". File.Copy is called without the overwrite flag, so an
            ' existing file of that name raises an IOException, which the Catch shows, and nothing
            ' is replaced.
            IO.File.Copy(TextBoxSource.Text, TextBoxDestination.Text & "\" & TextBoxFileName.Text & "." & Extension)

            MessageBox.Show("Successfully Backup Database.", "Backup", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ButtonRestoreDestination_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                        Handles ButtonRestoreDestination.Click
        Try
            Dim FolderBrowserDialog As New FolderBrowserDialog

            If FolderBrowserDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                TextBoxRestoreDestination.Text = FolderBrowserDialog.SelectedPath
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ButtonRestoreBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                Handles ButtonRestoreBackup.Click
        Try
            ' Same filter as the backup source picker; the path chosen here is the file
            ' ButtonRestore_Click copies and whose name it reuses.
            Dim OpenFileDialog As New OpenFileDialog
            OpenFileDialog.Filter = "Microsoft Access Database(2002-2003) (*.mdb)|*.mdb|Microsoft Access Database(2007-2009) (*.accdb)|*.accdb"
            OpenFileDialog.FilterIndex = 1

            If OpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                TextBoxRestoreBackup.Text = OpenFileDialog.FileName
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ButtonRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRestore.Click
        Try
            ' The inputs are checked in field order, as for a backup.
            If TextBoxRestoreBackup.Text = "" Then
                MessageBox.Show("Please Select Backup File.", "Restore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ButtonRestoreBackup.Focus()
                Exit Sub
            End If
            If TextBoxRestoreDestination.Text = "" Then
                MessageBox.Show("Please Select Restore Destination.", "Restore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ButtonRestoreDestination.Focus()
                Exit Sub
            End If
            Dim Result As Windows.Forms.DialogResult
            ' The confirmation is asked before the file name is taken from the backup path. Answering
            ' No leaves every file untouched.
            Result = MessageBox.Show("Do you want to restore the Database?", "Do you?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            Dim FileName As String
            ' InStrRev gives the 1-based position of the last path separator ("\" on Windows, "/" under
            ' Mono on Linux, where the dialogs give such paths), which as a 0-based
            ' Substring start lands just after it. For example, "D:\bak\diary.mdb" gives 7, so the
            ' result is "diary.mdb".
            FileName = TextBoxRestoreBackup.Text.Substring(InStrRev(TextBoxRestoreBackup.Text, IO.Path.DirectorySeparatorChar))


            If Result = Windows.Forms.DialogResult.Yes Then
                ' The restored file takes the backup's own name in the destination folder. When a
                ' file of that name is already there, a second Yes is needed before it is
                ' replaced, and No leaves it as it was.
                If IO.File.Exists(TextBoxRestoreDestination.Text & "\" & FileName) = True Then
                    Dim Overwrite As Windows.Forms.DialogResult
                    Overwrite = MessageBox.Show("This File is already exist. Do you want to replace the Database?", "Do you?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If Overwrite = Windows.Forms.DialogResult.Yes Then
                        ' The backup is copied beside the old file first, so the old file is deleted
                        ' only once the copy is whole, even when the backup is that file itself.
                        IO.File.Copy(TextBoxRestoreBackup.Text, TextBoxRestoreDestination.Text & "\" & FileName & ".tmp")
                        IO.File.Delete(TextBoxRestoreDestination.Text & "\" & FileName)
                        ' Delete runs first because File.Move does not replace an existing target;
                        ' the move then gives the copied file the original name.
                        IO.File.Move(TextBoxRestoreDestination.Text & "\" & FileName & ".tmp", TextBoxRestoreDestination.Text & "\" & FileName)
                    End If
                Else
                    ' No file of that name exists, so a plain copy is enough.
                    IO.File.Copy(TextBoxRestoreBackup.Text, TextBoxRestoreDestination.Text & "\" & FileName)
                End If

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub frmBackupRestore_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape closes the form the same way Button1 does.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

End Class
