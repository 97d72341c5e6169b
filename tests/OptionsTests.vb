Imports System.Drawing

''' <summary>
''' Checks that options changed on Form1 come back at the next start, and that Reset to default
''' restores the designed values and keeps them. Restart closes the form, reloads the saved settings
''' so the new form reads what was stored rather than what is in memory, and replaces the caller's
''' form through ByRef.
''' </summary>
Public Class OptionsTests

    Private Shared Sub Restart(ByRef form As Form1)
        form.Close()
        Barcode_Generator.My.MySettings.Default.Reload()
        form = Started()
    End Sub

    <Fact>
    Public Sub OptionsComeBackAtTheNextStart()
        Dim form As Form1 = Started()
        form.TxtTopMargin.Text = "0.5"""
        form.TxtScale.Text = "80"
        form.Txtbarcodeclr.BackColor = Color.Red
        form.CheckBoxShowBorder.Checked = True
        form.ChkBoxShowText.Checked = False
        form.ComboBoxConvertTo.Text = "QR Code"
        form.CmbTxtAlign.Text = "Center"
        Restart(form)

        Assert.Equal("0.5""", form.TxtTopMargin.Text)
        Assert.Equal("80", form.TxtScale.Text)
        Assert.Equal(Color.Red.ToArgb(), form.Txtbarcodeclr.BackColor.ToArgb())
        Assert.True(form.CheckBoxShowBorder.Checked)
        Assert.False(form.ChkBoxShowText.Checked)
        Assert.Equal("QR Code", form.ComboBoxConvertTo.Text)
        Assert.Equal("Center", form.CmbTxtAlign.Text)
        ' The reset keeps the changed options out of later tests, which share the saved settings.
        form.ResetToDefaultToolStripMenuItem.PerformClick()
        form.Close()
    End Sub

    <Fact>
    Public Sub ResetToDefaultGivesTheDesignedOptionsAndTheNextStartKeepsThem()
        Dim form As Form1 = Started()
        form.TxtLeftMargin.Text = "1"""
        form.TxtFontSize.Text = "14"
        form.Txtbgcolor.BackColor = Color.Yellow
        form.ChkBoxMultiCodesPerRow.Checked = False
        form.ComboBoxConvertTo.Text = "EAN-13"
        Restart(form)
        ' The reset runs after a restart, so it acts on options loaded from the saved settings.
        form.ResetToDefaultToolStripMenuItem.PerformClick()

        Assert.Equal("0.1""", form.TxtLeftMargin.Text)
        Assert.Equal("10", form.TxtFontSize.Text)
        Assert.Equal(Color.White.ToArgb(), form.Txtbgcolor.BackColor.ToArgb())
        Assert.True(form.ChkBoxMultiCodesPerRow.Checked)
        Assert.Equal("Code 39", form.ComboBoxConvertTo.Text)
        ' A second restart shows that the reset values were saved and not only shown.
        Restart(form)
        Assert.Equal("0.1""", form.TxtLeftMargin.Text)
        Assert.Equal(Color.White.ToArgb(), form.Txtbgcolor.BackColor.ToArgb())
        Assert.Equal("Code 39", form.ComboBoxConvertTo.Text)
        form.Close()
    End Sub

End Class
