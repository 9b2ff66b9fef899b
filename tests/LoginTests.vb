'The login, through frmLogin and Form1 as the program joins them, on a fresh database beside the assembly
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class LoginTests

    ''' <summary>
    ''' Form1 opens iMagaleh.accdb in the assembly's folder, so the test database goes there for
    ''' Form1 and frmLogin to reach.
    ''' </summary>
    Private ReadOnly database As String = IO.Path.Combine(TestContext.CurrentContext.TestDirectory, "iMagaleh.accdb")
    ''' <summary>
    ''' Joins every saved row as email|password, comma-separated; on an empty table group_concat
    ''' gives NULL, which ExecuteScalar returns as DBNull.
    ''' </summary>
    Private Const savedUsers As String = "SELECT group_concat(userEmail || '|' || userPassword) FROM users"

    <OneTimeSetUp>
    Public Sub MakeDatabase()
        ' Deleting first gives every run a fresh database; File.Delete does nothing when the file
        ' is absent.
        IO.File.Delete(database)
        ' Only these two email and password pairs can match in Form1.GetUserID.
        Sql(IO.File.ReadAllText(IO.Path.Combine(TestContext.CurrentContext.TestDirectory, "schema.sql")) _
            & "INSERT INTO customers (custEmail, custPassword) VALUES ('a@b.c', 'secret'), ('x@y.z', 'other');")
    End Sub

    <SetUp>
    Public Sub EmptyUsers()
        ' Each test starts with no saved users, so savedUsers shows only what that test stored.
        Sql("DELETE FROM users")
    End Sub

    <Test>
    Public Sub RightPasswordSavesTheUserAndEndsTheDialog()
        Dim login As frmLogin = PressOK("x@y.z", "other")
        Dim saved() As String = Sql(savedUsers).ToString().Split("|"c, ":"c)
        Assert.AreEqual("x@y.z", saved(0))
        'the password is kept only as its salted hash
        Using pbkdf2 As New Security.Cryptography.Rfc2898DeriveBytes("other", Convert.FromBase64String(saved(1)), 100000, Security.Cryptography.HashAlgorithmName.SHA256)
            Assert.AreEqual(Convert.ToBase64String(pbkdf2.GetBytes(32)), saved(2))
        End Using
        Assert.AreEqual("OK", login.Tag)
        Assert.IsFalse(login.Visible)
    End Sub

    <Test>
    Public Sub WrongPasswordSavesNothingAndTheDialogStays()
        Dim login As frmLogin = PressOK("a@b.c", "other")
        Assert.AreEqual(DBNull.Value, Sql(savedUsers))
        Assert.AreEqual("", login.Tag)
        Assert.IsTrue(login.Visible)
        login.Close()
    End Sub

    <Test>
    Public Sub CancelEndsTheDialog()
        Dim login As New frmLogin
        login.Show()
        login.CancelButton.PerformClick()
        Assert.AreEqual("Cancel", login.Tag)
        Assert.IsFalse(login.Visible)
    End Sub

    <Test>
    Public Sub MainWindowOpensTheLoginAndClosesWhenItIsCancelled()
        Dim opened As Boolean
        Dim cancelLogin As EventHandler =
            Sub(sender, e)
                Dim login As frmLogin = Application.OpenForms.OfType(Of frmLogin)().FirstOrDefault()
                If login IsNot Nothing Then opened = True : login.CancelButton.PerformClick()
            End Sub
        ' Form1_Load blocks in ShowDialog; Idle fires inside that modal loop, so the handler
        ' cancels the dialog there and main.Show can return.
        AddHandler Application.Idle, cancelLogin
        Dim main As New Form1
        main.Show()
        RemoveHandler Application.Idle, cancelLogin
        Assert.IsTrue(opened)
        ' A Tag other than "OK" makes Form1_Load call Me.Close, disposing the form.
        Assert.IsTrue(main.IsDisposed)
    End Sub

    'fills the dialog and presses OK, as a user does
    Private Function PressOK(ByVal email As String, ByVal password As String) As frmLogin
        Dim login As New frmLogin
        login.Show()
        ' The controls are found by name among the form's top-level controls.
        login.Controls("txtEmail").Text = email
        login.Controls("txtPassword").Text = password
        login.AcceptButton.PerformClick()
        Return login
    End Function

    Private Function Sql(ByVal text As String) As Object
        Using connection As New SqliteConnection("Data Source=" & database)
            connection.Open()
            Using command As New SqliteCommand(text, connection)
                Return command.ExecuteScalar()
            End Using
        End Using
    End Function

End Class
