<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBackupRestore
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBackupRestore))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxFileName = New System.Windows.Forms.TextBox()
        Me.ButtonDestination = New System.Windows.Forms.Button()
        Me.ButtonSource = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxSource = New System.Windows.Forms.TextBox()
        Me.ButtonBackup = New System.Windows.Forms.Button()
        Me.TextBoxDestination = New System.Windows.Forms.TextBox()
        Me.ButtonRestoreBackup = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ButtonRestore = New System.Windows.Forms.Button()
        Me.TextBoxRestoreBackup = New System.Windows.Forms.TextBox()
        Me.ButtonRestoreDestination = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBoxRestoreDestination = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TextBoxFileName)
        Me.GroupBox1.Controls.Add(Me.ButtonDestination)
        Me.GroupBox1.Controls.Add(Me.ButtonSource)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TextBoxSource)
        Me.GroupBox1.Controls.Add(Me.ButtonBackup)
        Me.GroupBox1.Controls.Add(Me.TextBoxDestination)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 16)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(541, 145)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Backup:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(27, 105)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(94, 16)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Backup Name"
        '
        'TextBoxFileName
        '
        Me.TextBoxFileName.Location = New System.Drawing.Point(127, 102)
        Me.TextBoxFileName.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxFileName.Name = "TextBoxFileName"
        Me.TextBoxFileName.Size = New System.Drawing.Size(287, 22)
        Me.TextBoxFileName.TabIndex = 7
        '
        'ButtonDestination
        '
        Me.ButtonDestination.Location = New System.Drawing.Point(492, 60)
        Me.ButtonDestination.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonDestination.Name = "ButtonDestination"
        Me.ButtonDestination.Size = New System.Drawing.Size(32, 28)
        Me.ButtonDestination.TabIndex = 6
        Me.ButtonDestination.Text = "..."
        Me.ButtonDestination.UseVisualStyleBackColor = True
        '
        'ButtonSource
        '
        Me.ButtonSource.Location = New System.Drawing.Point(492, 21)
        Me.ButtonSource.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonSource.Name = "ButtonSource"
        Me.ButtonSource.Size = New System.Drawing.Size(32, 28)
        Me.ButtonSource.TabIndex = 5
        Me.ButtonSource.Text = "..."
        Me.ButtonSource.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(27, 66)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Destination"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(27, 27)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Database"
        '
        'TextBoxSource
        '
        Me.TextBoxSource.Location = New System.Drawing.Point(103, 24)
        Me.TextBoxSource.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxSource.Name = "TextBoxSource"
        Me.TextBoxSource.ReadOnly = True
        Me.TextBoxSource.Size = New System.Drawing.Size(379, 22)
        Me.TextBoxSource.TabIndex = 1
        '
        'ButtonBackup
        '
        Me.ButtonBackup.Location = New System.Drawing.Point(422, 99)
        Me.ButtonBackup.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonBackup.Name = "ButtonBackup"
        Me.ButtonBackup.Size = New System.Drawing.Size(100, 28)
        Me.ButtonBackup.TabIndex = 0
        Me.ButtonBackup.Text = "Backup"
        Me.ButtonBackup.UseVisualStyleBackColor = True
        '
        'TextBoxDestination
        '
        Me.TextBoxDestination.Location = New System.Drawing.Point(110, 63)
        Me.TextBoxDestination.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxDestination.Name = "TextBoxDestination"
        Me.TextBoxDestination.ReadOnly = True
        Me.TextBoxDestination.Size = New System.Drawing.Size(372, 22)
        Me.TextBoxDestination.TabIndex = 2
        '
        'ButtonRestoreBackup
        '
        Me.ButtonRestoreBackup.Location = New System.Drawing.Point(493, 21)
        Me.ButtonRestoreBackup.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonRestoreBackup.Name = "ButtonRestoreBackup"
        Me.ButtonRestoreBackup.Size = New System.Drawing.Size(31, 28)
        Me.ButtonRestoreBackup.TabIndex = 5
        Me.ButtonRestoreBackup.Text = "..."
        Me.ButtonRestoreBackup.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(27, 63)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Destination"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(27, 27)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 16)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Backup File"
        '
        'ButtonRestore
        '
        Me.ButtonRestore.Location = New System.Drawing.Point(424, 93)
        Me.ButtonRestore.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonRestore.Name = "ButtonRestore"
        Me.ButtonRestore.Size = New System.Drawing.Size(100, 28)
        Me.ButtonRestore.TabIndex = 0
        Me.ButtonRestore.Text = "Restore"
        Me.ButtonRestore.UseVisualStyleBackColor = True
        '
        'TextBoxRestoreBackup
        '
        Me.TextBoxRestoreBackup.Location = New System.Drawing.Point(114, 24)
        Me.TextBoxRestoreBackup.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxRestoreBackup.Name = "TextBoxRestoreBackup"
        Me.TextBoxRestoreBackup.ReadOnly = True
        Me.TextBoxRestoreBackup.Size = New System.Drawing.Size(370, 22)
        Me.TextBoxRestoreBackup.TabIndex = 1
        '
        'ButtonRestoreDestination
        '
        Me.ButtonRestoreDestination.Location = New System.Drawing.Point(493, 57)
        Me.ButtonRestoreDestination.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonRestoreDestination.Name = "ButtonRestoreDestination"
        Me.ButtonRestoreDestination.Size = New System.Drawing.Size(31, 28)
        Me.ButtonRestoreDestination.TabIndex = 6
        Me.ButtonRestoreDestination.Text = "..."
        Me.ButtonRestoreDestination.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ButtonRestoreDestination)
        Me.GroupBox2.Controls.Add(Me.ButtonRestoreBackup)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.TextBoxRestoreBackup)
        Me.GroupBox2.Controls.Add(Me.ButtonRestore)
        Me.GroupBox2.Controls.Add(Me.TextBoxRestoreDestination)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 169)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(543, 135)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Restore:"
        '
        'TextBoxRestoreDestination
        '
        Me.TextBoxRestoreDestination.Location = New System.Drawing.Point(114, 60)
        Me.TextBoxRestoreDestination.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxRestoreDestination.Name = "TextBoxRestoreDestination"
        Me.TextBoxRestoreDestination.ReadOnly = True
        Me.TextBoxRestoreDestination.Size = New System.Drawing.Size(370, 22)
        Me.TextBoxRestoreDestination.TabIndex = 2
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(456, 311)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 28)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "Cancel"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'frmBackupRestore
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(571, 356)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBackupRestore"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Backup / Restore"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxFileName As System.Windows.Forms.TextBox
    Friend WithEvents ButtonDestination As System.Windows.Forms.Button
    Friend WithEvents ButtonSource As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSource As System.Windows.Forms.TextBox
    Friend WithEvents ButtonBackup As System.Windows.Forms.Button
    Friend WithEvents TextBoxDestination As System.Windows.Forms.TextBox
    Friend WithEvents ButtonRestoreBackup As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ButtonRestore As System.Windows.Forms.Button
    Friend WithEvents TextBoxRestoreBackup As System.Windows.Forms.TextBox
    Friend WithEvents ButtonRestoreDestination As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxRestoreDestination As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
