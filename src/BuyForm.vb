''' <summary>
''' Activation form: sends the activation key to the licence server, and registers this copy only
''' when the server accepts it.
''' </summary>
Public Class BuyForm
    Private Sub btnActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActivate.Click
        If LicenceServer.Activate(txtKey.Text) Then
            GlobalVariables.IsRegistered = True
            MsgBox("Thank you! This copy is now registered.", MsgBoxStyle.Information, "Activation")
            Me.Close()
        Else
            MsgBox("The licence server did not accept this activation key. This copy stays unregistered.", MsgBoxStyle.Exclamation, "Activation")
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
