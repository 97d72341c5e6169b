Public Class ActivationMenu

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' A right code makes ActivateBarCodeGen hide this dialog; a refused one leaves it open.
        If Not Form1.ActivateBarCodeGen(TextBox1.Text.Trim) Then
            MessageBox.Show("The activation code is not valid.", "Activate Full License")
        End If
    End Sub

End Class
