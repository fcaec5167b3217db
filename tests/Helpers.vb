Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Gives each test a fresh database beside the test runner, which is the program's StartupPath
''' here, made from the shipped schema with two records, and answers the program's modal dialogs.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected ReadOnly Captions As New List(Of String)
    Private ReadOnly Answers As New Queue(Of String)
    Private WithEvents DialogTimer As New Timer With {.Interval = 100, .Enabled = True}

    Protected Sub New()
        Dim file = IO.Path.Combine(Application.StartupPath, "Data", "UserDB.accdb")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(file))
        IO.File.Delete(file)
        Using con As New SqliteConnection("Data Source=" & file)
            con.Open()
            Dim sql = IO.File.ReadAllText(IO.Path.Combine(Application.StartupPath, "UserDB.sql")) &
                "INSERT INTO UserDetails (AccType, TUsername, TPassword, TEmail, TEPassword) VALUES ('Gmail', 'bob', 'pw1', 'bob@mail.org', 'epw1'), ('Bank', 'alice', 'pw2', 'alice@bank.org', 'epw2');"
            Call New SqliteCommand(sql, con).ExecuteNonQuery()
        End Using
    End Sub

    Friend ReadOnly Property Forms As Password_Diary.My.MyProject.MyForms
        Get
            Return Password_Diary.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Signs in through frmLogin as the program starts, leaving frmMain shown.</summary>
    Protected Sub SignIn(user As String, password As String)
        Forms.frmLogin.Show()
        Forms.frmLogin.txtUser.Text = user
        Forms.frmLogin.txtPass.Text = password
        Forms.frmLogin.btnLogin.PerformClick()
    End Sub

    Protected Function Query(sql As String) As Object
        Using con As New SqliteConnection("Data Source=" & IO.Path.Combine(Application.StartupPath, "Data", "UserDB.accdb"))
            con.Open()
            Return New SqliteCommand(sql, con).ExecuteScalar()
        End Using
    End Function

    ''' <summary>Raises a control's event as Windows Forms does, through its protected On method.</summary>
    Protected Sub Raise(target As Control, method As String, e As EventArgs)
        target.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    Protected Function Shown(Of T As Form)() As Boolean
        Return Application.OpenForms.OfType(Of T)().Any(Function(f) f.Visible)
    End Function

    ''' <summary>
    ''' Queues the buttons to click, in turn, on the modal dialogs that the next calls show. A dialog
    ''' with no button queued is closed and kept as "unexpected", so no test waits on it.
    ''' </summary>
    Protected Sub Answer(ParamArray buttons As String())
        Array.ForEach(buttons, AddressOf Answers.Enqueue)
    End Sub

    Private Sub AnswerDialog(sender As Object, e As EventArgs) Handles DialogTimer.Tick
        Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If dialog Is Nothing Then Return
        Dim wanted = If(Answers.Count > 0, Answers.Dequeue(), Nothing)
        Dim button = dialog.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = wanted)
        Captions.Add(If(button Is Nothing, "unexpected", dialog.Text))
        If button Is Nothing Then dialog.Close() Else button.PerformClick()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        DialogTimer.Dispose()
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            ' Mono's NotifyIcon does not join its form's components, so the form's Dispose leaves it up.
            If TypeOf f Is Password_Diary.frmMain Then DirectCast(f, Password_Diary.frmMain).NotifyIcon1.Dispose()
            f.Dispose()
        Next
    End Sub
End Class
