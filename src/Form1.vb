Public Class Form1

    Public ErrMessage As String
    Public userEmail As String
    Public userPassword As String
    Public query As String
    Public custID As Integer
    'the Access database beside the program (DirectoryPath is the assembly's folder, also under a test runner)
    Public myAccConn As New OleDb.OleDbConnection( _
        "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" _
        & IO.Path.Combine(My.Application.Info.DirectoryPath, "iMagaleh.accdb"))

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frmLogin.ShowDialog()
        If frmLogin.Tag <> "OK" Then Me.Close()
    End Sub

    'the ID of the customer whose email and password match, 0 when none does
    Public Function GetUserID(ByVal email As String, ByVal password As String) As Integer
        If myAccConn.State = ConnectionState.Closed Then myAccConn.Open()
        query = "SELECT custID FROM customers WHERE custEmail = ? AND custPassword = ?"
        Dim SQLcmd As New OleDb.OleDbCommand
        SQLcmd.Connection = myAccConn
        SQLcmd.CommandText = query
        SQLcmd.Parameters.AddWithValue("@custEmail", email)
        SQLcmd.Parameters.AddWithValue("@custPassword", password)
        Return CInt(If(SQLcmd.ExecuteScalar(), 0))
    End Function

End Class
