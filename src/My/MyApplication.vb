' At startup, the first command-line argument, if given, is stored in Module1.OpenBox; otherwise
' it stays untouched.
Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            If e.CommandLine.Count > 0 Then
                Global.InfoBox.Module1.OpenBox = e.CommandLine(0)
            End If
        End Sub

    End Class

End Namespace
