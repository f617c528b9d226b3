''' <summary>
''' Prompt dialog: set the shared Title before showing it; Load clears Password, and only OK copies
''' the typed text into Password for the caller to read after closing.
''' </summary>
Public Class InputPassword
    Public Shared Title As String
    Public Shared Password As String
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Password = txtPassword.Text
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub InputPassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lblTitle.Text = Title
        ' Clearing here means a cancelled dialog leaves Password empty rather than holding the
        ' previous entry.
        Password = ""
        txtPassword.Text = Password
        txtPassword.Focus()
    End Sub
End Class
