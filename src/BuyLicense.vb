''' <summary>
''' Its button opens the activation dialog modally for entering a full license code.
''' </summary>
Public Class BuyLicense

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Blocks until a valid code hides the dialog or the user closes it.
        ActivationMenu.ShowDialog()
    End Sub

End Class
