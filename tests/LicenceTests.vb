''' <summary>
''' Checks Form1's trial and licence windows: the days left, worked out from the install date kept
''' in the registry, what happens when the trial runs out, and which dialogs the menu items and
''' buttons open. Dialogs closes every modal window as it appears and returns the window's type name
''' before a colon, so the tests split on ":" to see which window opened. Installed and Started set
''' or clear the stored date, so each test starts from a known install.
''' </summary>
Public Class LicenceTests

    <Fact>
    Public Sub FirstStartCountsFiveTrialDays()
        Dim form As Form1 = Started()

        Assert.Equal("Barcode Generator(5 days left to buy a license)", form.Text)
        Assert.True(form.ActivateFullLicenseToolStripMenuItem.Available)
        Using config = TrialKey()
            ' The registry holds today's date, encrypted and in Base64. Decrypting it back to the
            ' CStr form of Today shows that the first start stored its own date.
            Assert.Equal(CStr(Today), form.Decrypt(Convert.FromBase64String(config.GetValue(TrialValue))))
        End Using
        form.Close()
    End Sub

    <Fact>
    Public Sub TheTrialEndsOnTheFifthDay()
        ' An install four days ago leaves one day, and the form opens with no dialog.
        Installed(Today.AddDays(-4))
        Dim form As New Form1()
        Assert.Empty(Dialogs(AddressOf form.Show))
        Assert.Equal("Barcode Generator(1 days left to buy a license)", form.Text)
        form.Close()

        Installed(Today.AddDays(-5))
        form = New Form1()
        Dim shown As List(Of String) = Dialogs(AddressOf form.Show)
        ' On the fifth day, showing the form opens only BuyLicense and leaves Form1 hidden.
        Assert.Equal("BuyLicense", shown.Single().Split(":"c)(0))
        Assert.False(form.Visible)
        ' The stored date is removed, so later tests start as a new install.
        Installed(Nothing)
    End Sub

    <Fact>
    Public Sub AWrongActivationCodeIsRefusedWithAMessage()
        Dim form As Form1 = Started()
        Dim activation As New ActivationMenu()
        activation.Show()
        activation.TextBox1.Text = "ABCD-1234-EFGH"
        Dim shown As List(Of String) = Dialogs(AddressOf activation.Button1.PerformClick)

        Assert.Contains("The activation code is not valid.", shown.Single())
        Assert.True(activation.Visible)
        ' A refused code stores nothing in the TxtLength setting, and ActivateBarCodeGen gives
        ' False for the empty value.
        Assert.Equal("", Barcode_Generator.My.MySettings.Default.TxtLength)
        Assert.False(form.ActivateBarCodeGen(""))
        activation.Close()
        form.Close()
    End Sub

    <Fact>
    Public Sub ActivateFullLicenseAndBuyLicenseShowTheActivationDialog()
        Dim form As Form1 = Started()
        Dim buy As New BuyLicense()
        buy.Show()
        Dim shown As List(Of String) = Dialogs(Sub()
                                                   form.ActivateFullLicenseToolStripMenuItem.PerformClick()
                                                   buy.Button1.PerformClick()
                                               End Sub)

        ' The menu item and BuyLicense's Button1 each open ActivationMenu modally, once.
        Assert.Equal({"ActivationMenu", "ActivationMenu"}, shown.Select(Function(text) text.Split(":"c)(0)))
        buy.Close()
        form.Close()
    End Sub

    <Fact>
    Public Sub AboutAndHelpTopicsShowAboutWhoseLinkReachesExplorer()
        Dim form As Form1 = Started()
        Dim log As String = ExplorerLog()
        Dim shown As List(Of String) = Dialogs(Sub()
                                                   form.AboutBarcodeGeneratorToolStripMenuItem1.PerformClick()
                                                   form.AboutBarcodeGeneratorToolStripMenuItem.PerformClick()
                                               End Sub)
        Assert.Equal({"About", "About"}, shown.Select(Function(text) text.Split(":"c)(0)))

        Dim link As LinkLabel = Barcode_Generator.My.MyProject.Forms.About.LinkLabel1
        ' OnLinkClicked is not public, so it is invoked by reflection, which raises LinkClicked as
        ' a real click would.
        link.GetType().GetMethod("OnLinkClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).
            Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
        Assert.Equal("http://www.vendor.example/barcodegenerator/license.php", Opened(log))
        form.Close()
    End Sub

    <Fact>
    Public Sub ClearShowsTheWaterMarkOnlyForItsOutputName()
        Dim form As Form1 = Started()
        ' With the output name the form starts with, Button6 opens no dialog.
        Assert.Empty(Dialogs(AddressOf form.Button6.PerformClick))

        form.TxtOutputFile.Text = "Its only five 0"
        Dim shown As List(Of String) = Dialogs(AddressOf form.Button6.PerformClick)
        Assert.Contains("Barcode Generator version " & form.VERSION, shown.Single())
        ' VERSION must be four dotted numbers.
        Assert.Matches("^\d+\.\d+\.\d+\.\d+$", form.VERSION)
        form.Close()
    End Sub

End Class
