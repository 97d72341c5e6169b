Public Class About

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Opened the way OpenPDF opens the output folder.
        Shell("Explorer """ & e.Link.LinkData & """", AppWinStyle.NormalFocus)
    End Sub

End Class
