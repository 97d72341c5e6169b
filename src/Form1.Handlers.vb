' Holds Form1's click and check handlers for its option swatches, clipboard buttons, file and
' folder pickers, menus and layout check box. The four colour buttons share one ColorDialog1, and
' each swatch's BackColor is the only place the picked colour is stored. Reset to Default copies
' the DFLT_ fields back into the same controls, so those fields must be filled before that menu
' item is used. The copy buttons all clear the clipboard first and then put text on it only when
' their box is not empty.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ColorDialog1 is shared by all four colour buttons, so each handler seeds it with its own
    ''' swatch's colour; otherwise the dialog would open on whatever the previous button left.
    ''' Cancel leaves the swatch as it was.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ColorDialog1.Color = Txtbarcodeclr.BackColor
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Txtbarcodeclr.BackColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        ColorDialog1.Color = Txtbgcolor.BackColor
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Txtbgcolor.BackColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        ColorDialog1.Color = Txtfontclr.BackColor
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Txtfontclr.BackColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        ColorDialog1.Color = Txtborderclr.BackColor
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Txtborderclr.BackColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' BuyLicense is hidden first when it is showing, so closing this form does not leave that
        ' window on screen.
        If BuyLicense.Visible = True Then
            BuyLicense.Visible = False
        End If

        Me.Close()
    End Sub


    Private Sub ResetToDefaultToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetToDefaultToolStripMenuItem.Click
        ' Every option goes back to the value it was designed with (recorded by LoadLastState).
        ComboBoxConvertTo.Text = DFLT_ComboBoxConvertTo
        TxtOutputFolder.Text = DFLT_TxtOutputFolder
        TxtScale.Text = DFLT_TxtScale
        Txtbarcodeclr.BackColor = DFLT_Txtbarcodeclr
        ChkBoxShowText.Checked = DFLT_ChkBoxShowText
        CheckBoxShowBorder.Checked = DFLT_CheckBoxShowBorder
        ChkBoxIncludechk.Checked = DFLT_ChkBoxIncludechk
        TxtTopMargin.Text = DFLT_TxtTopMargin
        TxtBottomMargin.Text = DFLT_TxtBottomMargin
        TxtLeftMargin.Text = DFLT_TxtLeftMargin
        TxtRightMargin.Text = DFLT_TxtRightMargin
        TxtFontSize.Text = DFLT_TxtFontSize
        Txtfontclr.BackColor = DFLT_Txtfontclr
        CmbFontStyle.Text = DFLT_CmbFontStyle
        TxtFntTopOfset.Text = DFLT_TxtFntTopOfset
        CmbTxtAlign.Text = DFLT_CmbTxtAlign
        ChkBoxInclChkDiginText.Checked = DFLT_ChkBoxInclChkDiginText
        Txtbgcolor.BackColor = DFLT_Txtbgcolor
        TxtBorderWidth.Text = DFLT_TxtBorderWidth
        Txtborderclr.BackColor = DFLT_Txtborderclr
        TxtLeftPad.Text = DFLT_TxtLeftPad
        TxtRightPad.Text = DFLT_TxtRightPad
        TxtTopPad.Text = DFLT_TxtTopPad
        TxtBtmPad.Text = DFLT_TxtBtmPad
        ' Setting Checked raises ChkBoxMultiCodesPerRow_CheckedChanged when the value actually
        ' changes, so the left-spacing box and its label follow the restored default.
        ChkBoxMultiCodesPerRow.Checked = DFLT_ChkBoxMultiCodesPerRow
        TxtTopSpacingBcode.Text = DFLT_TxtTopSpacingBcode
        TxtLeftSpacingBcode.Text = DFLT_TxtLeftSpacingBcode
    End Sub

    Private Sub ActivateFullLicenseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActivateFullLicenseToolStripMenuItem.Click
        ' ShowDialog is modal: this handler does not return, and Form1 takes no input, until the
        ' activation window closes.
        ActivationMenu.ShowDialog()
    End Sub

    Private Sub AboutBarcodeGeneratorToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutBarcodeGeneratorToolStripMenuItem1.Click
        About.ShowDialog()
    End Sub

    ' Help Topics: the menu item's name says About, and it shows the same dialog.
    Private Sub AboutBarcodeGeneratorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutBarcodeGeneratorToolStripMenuItem.Click
        About.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shows the VERSION value in a plain message box titled Barcode Generator.
    ''' </summary>
    Private Sub WaterMark()
        MessageBox.Show("Barcode Generator version " & VERSION, "Barcode Generator")
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        ' The test runs after ClearBoxes, so it sees the output-file text as ClearBoxes leaves it.
        ' It is an exact string comparison: "its only five 0" does not match.
        ClearBoxes()
        If TxtOutputFile.Text = "Its only five 0" Then
            WaterMark()
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Clearing first means an empty box leaves the clipboard empty instead of holding older
        ' text. The guard is needed because Clipboard.SetText throws on an empty string.
        Clipboard.Clear()
        If TxtBoxManBarcodesInput.Text <> "" Then
            Clipboard.SetText(TxtBoxManBarcodesInput.Text)
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Clipboard.Clear()
        If TxtBoxAutoBarcodesInput.Text <> "" Then
            Clipboard.SetText(TxtBoxAutoBarcodesInput.Text)
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ClearBoxes()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Cancel keeps the folder already in TxtOutputFolder.
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TxtOutputFolder.Text = FolderBrowserDialog1.SelectedPath

        End If

    End Sub

    Private Sub ChkBoxMultiCodesPerRow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBoxMultiCodesPerRow.CheckedChanged
        ' The spacing box and its label are shown or hidden together, always matching the check
        ' state.
        If ChkBoxMultiCodesPerRow.Checked Then
            TxtLeftSpacingBcode.Visible = True
            LabelLeftSapcing.Visible = True
        Else
            TxtLeftSpacingBcode.Visible = False
            LabelLeftSapcing.Visible = False
        End If
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Each pass overwrites TxtFileToConvert, so only the last name is kept. For example,
            ' selecting a.txt then b.txt leaves b.txt.
            Dim strFiles As String() = OpenFileDialog1.FileNames()
            For Each strFile As String In strFiles
                TxtFileToConvert.Text = strFile
            Next
        End If
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Clipboard.Clear()
        ' Same clear-then-set pattern as the other copy buttons, which keeps SetText from
        ' receiving an empty string.
        If TxtBoxValidCodes.Text <> "" Then
            Clipboard.SetText(TxtBoxValidCodes.Text)
        End If
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        Clipboard.Clear()
        ' Copies the invalid-code list the same way: clear first, then SetText only when there is
        ' text.
        If TxtBoxInvalidCode.Text <> "" Then
            Clipboard.SetText(TxtBoxInvalidCode.Text)
        End If

    End Sub

End Class
