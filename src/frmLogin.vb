''' <summary>
''' Reads an email and password, looks up an id through Form1.GetUserID, and when that id is
''' non-zero inserts the email with a salted PBKDF2 hash into the users table over Form1's shared
''' connection. Tag is set to "OK" or "Cancel" before closing so the caller can tell how the form
''' ended.
''' </summary>
Public Class frmLogin

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Try
            'attempt to save to DB
            Form1.ErrMessage = "خطأ في إضافة البريد الإلكتروني"
            Form1.userEmail = txtEmail.Text.Trim()
            Form1.userPassword = txtPassword.Text.Trim()
            Form1.custID = Form1.GetUserID(Form1.userEmail, Form1.userPassword)
            ' A zero id skips the insert, and the form stays open with no message.
            If (Form1.custID <> 0) Then
                If Form1.myAccConn.State = ConnectionState.Closed Then Form1.myAccConn.Open()
                Form1.query = _
                    "INSERT INTO users (userEmail, userPassword) " _
                    & "VALUES (?, ?)"
                Dim SQLcmd As New OleDb.OleDbCommand
                SQLcmd.Connection = Form1.myAccConn
                SQLcmd.CommandText = Form1.query
                ' OleDb binds "?" placeholders by position, so the password parameter must be
                ' added second.
                SQLcmd.Parameters.AddWithValue("@userEmail", Form1.userEmail)
                'the password is kept only as a random salt and its PBKDF2 hash, "salt:hash" in Base64
                Using pbkdf2 As New System.Security.Cryptography.Rfc2898DeriveBytes(Form1.userPassword, 16, 100000, System.Security.Cryptography.HashAlgorithmName.SHA256)
                    SQLcmd.Parameters.AddWithValue("@userPassword", Convert.ToBase64String(pbkdf2.Salt) & ":" & Convert.ToBase64String(pbkdf2.GetBytes(32)))
                End Using
                SQLcmd.ExecuteNonQuery()
                ' Failures never reach here, so Tag stays unset.
                Me.Tag = "OK"
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(Form1.ErrMessage & vbCr & ex.Message)
        End Try
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Tag = "Cancel"
        Me.Close()
    End Sub

End Class
