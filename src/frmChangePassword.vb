Public Class frmChangePassword
    Public Shared Title As String

    ''' <summary>
    ''' Sets the new password on the open box and points ConStr at it; a blank password leaves the
    ''' box with none. Should the change fail, ConStr stays as it was.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim Pwd As String = txtPassword.Text
        If Pwd.Trim = "" Then Pwd = ""

        Try
            Using con As New SQLiteConnection(ConStr)
                con.Open()
                con.ChangePassword(Pwd)
            End Using

            ConStr = "Data Source=" & OpenBox
            If Not Pwd = "" Then ConStr = ConStr & ";Password=" & Pwd
        Catch ex As Exception
            MsgBox("Can't change the password!", MsgBoxStyle.Exclamation)
        End Try

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub frmChangePassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lblTitle.Text = Title
        txtPassword.Text = ""
        txtPassword.Focus()
    End Sub
End Class
