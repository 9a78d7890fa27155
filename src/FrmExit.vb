''' <summary>
''' Asks the user to confirm before the program ends.
''' </summary>
Public Class FrmExit

    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        ' Under Mono a dialog disposed inside its own modal loop leaves that loop waiting for ever,
        ' so the dialog ends first and the program ends from the main loop.
        Me.DialogResult = DialogResult.Yes
        BeginInvoke(New MethodInvoker(AddressOf Application.Exit))
    End Sub

    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        Me.Close()
    End Sub
End Class
