Public Class ConversionTests

    Private Shared Function Output(ByVal form As Form1, ByVal ending As String) As String
        Return Path.Combine(form.TxtOutputFolder.Text, form.TxtOutputFile.Text & ending)
    End Function

    ''' <summary>Counts the pages of a PDF that Ghostscript's pdfwrite wrote.</summary>
    Private Shared Function Pages(ByVal pdf As String) As Integer
        Return Text.RegularExpressions.Regex.Matches(File.ReadAllText(pdf), "/Type\s*/Page[^s]").Count
    End Function

    <Fact>
    Public Sub TypedCodesGiveThePdfAndTheValidAndRejectedLists()
        Dim form As Form1 = Started()
        form.ComboBoxConvertTo.Text = "Code 39"
        form.TxtBoxManBarcodesInput.Text = "ABC123" & Environment.NewLine & "abc"
        form.TabInput.SelectedIndex = 0
        form.Button10.PerformClick()

        Assert.Equal(1, Pages(Output(form, ".pdf")))
        Assert.Equal("ABC123", form.TxtBoxValidCodes.Text.Trim())
        Assert.Equal("abc", form.TxtBoxInvalidCode.Text.Trim())
        Assert.True(form.LabelWarning.Visible)
        Assert.Equal("Only A-Z, 0-9, space and - . $ / + %", form.LabelReason.Text)
        Assert.Contains("Number Converted.. 1", form.lblstatus.Text)
        Assert.Contains("Number Rejected..  1", form.lblstatus.Text)
        Assert.Equal({Output(form, ".pdf")}, Directory.GetFiles(form.TxtOutputFolder.Text))
        form.Close()
    End Sub

    <Fact>
    Public Sub RandomCodesGiveAPdfOfTheAskedNumberOfCodes()
        Dim form As Form1 = Started()
        form.ComboBoxConvertTo.Text = "Code 39"
        form.TxtNumCodes.Text = "3"
        form.TabInput.SelectedIndex = 1
        form.Button10.PerformClick()

        Dim codes() As String = form.TxtBoxAutoBarcodesInput.Text.Split({vbCrLf}, StringSplitOptions.None)
        Assert.Equal(3, codes.Length)
        Assert.All(codes, Sub(code) Assert.Matches("^[A-Z0-9]{7}$", code))
        Assert.Equal(codes, form.TxtBoxValidCodes.Text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(code) code.Trim()))
        Assert.Equal(1, Pages(Output(form, ".pdf")))
        form.Close()
    End Sub

    <Fact>
    Public Sub CodesFromAFileGiveThePdfAndTheConvertedAndErrorLists()
        Dim form As Form1 = Started()
        Dim codes As String = Path.Combine(NewFolder(), "codes.txt")
        File.WriteAllText(codes, "ABC123" & vbLf & "abc" & vbLf & "XYZ" & vbLf)
        form.ComboBoxConvertTo.Text = "Code 39"
        form.TxtFileToConvert.Text = codes
        form.TabInput.SelectedIndex = 2
        form.Button10.PerformClick()

        Assert.Equal(1, Pages(Output(form, ".pdf")))
        Assert.Equal({"ABC123", "XYZ"}, File.ReadAllLines(Output(form, "_converted.txt")))
        Assert.Equal({"abc"}, File.ReadAllLines(Output(form, "_convert_error.txt")))
        Assert.Contains(form.TxtOutputFile.Text & "_converted.txt", form.SucessFile.Text)
        Assert.Contains(form.TxtOutputFile.Text & "_convert_error.txt", form.ErrorFile.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub AFileOfOnlyRejectedCodesLeavesNoConvertedList()
        Dim form As Form1 = Started()
        Dim codes As String = Path.Combine(NewFolder(), "codes.txt")
        File.WriteAllText(codes, "abc" & vbLf & "a(b)\c" & vbLf)
        form.ComboBoxConvertTo.Text = "Code 39"
        form.TxtFileToConvert.Text = codes
        form.TabInput.SelectedIndex = 2
        form.Button10.PerformClick()

        Assert.False(File.Exists(Output(form, "_converted.txt")))
        Assert.Equal({"abc", "a(b)\c"}, File.ReadAllLines(Output(form, "_convert_error.txt")))
        Assert.Equal("No Codes Converted", form.SucessFile.Text)
        Assert.True(File.Exists(Output(form, ".pdf")))
        form.Close()
    End Sub

    <Fact>
    Public Sub CodesThatFillAPageGoOnTheNextOne()
        Dim form As Form1 = Started()
        form.ComboBoxConvertTo.Text = "Code 39"
        form.ChkBoxMultiCodesPerRow.Checked = False
        ' One code a row: a 72 pt code with 10 pt of text takes 92 pt, so eight rows fill a page.
        form.TxtBoxManBarcodesInput.Text = String.Join(Environment.NewLine, Enumerable.Range(1, 9).Select(Function(i) "CODE" & i))
        form.TabInput.SelectedIndex = 0
        form.Button10.PerformClick()

        Assert.Equal(9, form.TxtBoxValidCodes.Text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries).Length)
        Assert.Equal(2, Pages(Output(form, ".pdf")))
        form.Close()
    End Sub

    <Fact>
    Public Sub OpenOutputFolderAsksExplorerForTheFolder()
        Dim log As String = ExplorerLog()
        Dim form As Form1 = Started()
        form.TxtBoxManBarcodesInput.Text = "ABC123"
        form.Button10.PerformClick()
        form.OpenPDF.PerformClick()

        Assert.Equal(form.TxtOutputFolder.Text, Opened(log))
        form.Close()
    End Sub

End Class
