''' <summary>
''' Drives Form1's conversion end to end through its controls. Each test fills the input of one tab,
''' chooses a barcode type, clicks Button10, then checks the PDF, the lists of accepted and rejected
''' codes, and the files written beside the PDF. Output files are found by joining the form's output
''' name to the fresh folder that Started gives, so every form must come from Started before it
''' converts. PageTops runs the gs executable with the bbox device to count the pages and find how
''' high each page's drawing reaches. ValidCodes reads back the accepted list, and ConvertFileOf
''' feeds codes through a text file.
''' </summary>
Public Class ConversionTests

    ''' <summary>
    ''' The path is the output folder and output name typed on the form, plus an ending such as
    ''' ".pdf" or "_converted.txt", which is how the tests find each file a conversion writes.
    ''' </summary>
    Private Shared Function Output(ByVal form As Form1, ByVal ending As String) As String
        Return Path.Combine(form.TxtOutputFolder.Text, form.TxtOutputFile.Text & ending)
    End Function

    ''' <summary>The top of what each page of a PDF draws, in points, as Ghostscript's bbox device measures it.</summary>
    Private Shared Function PageTops(ByVal pdf As String) As Double()
        ' The bbox device reports its boxes on standard error, so only that stream is redirected,
        ' which needs UseShellExecute False. The quotes keep a path with spaces as one argument.
        Dim gs As Process = Process.Start(New ProcessStartInfo("gs", "-q -dNOPAUSE -dBATCH -sDEVICE=bbox """ & pdf & """") With {.UseShellExecute = False, .RedirectStandardError = True})
        ' The output is read to its end before WaitForExit, so gs cannot block on a full error
        ' pipe while this waits for it to exit.
        Dim boxes As String = gs.StandardError.ReadToEnd()
        gs.WaitForExit()
        ' Each match yields the fourth number of a box, its upper y in points from the page
        ' bottom. There is one box a page, so the array's length counts pages. InvariantCulture
        ' parses the decimal point whatever culture the thread runs in.
        Return Text.RegularExpressions.Regex.Matches(boxes, "%%HiResBoundingBox: \S+ \S+ \S+ (\S+)").Cast(Of Text.RegularExpressions.Match)().
            Select(Function(box) Double.Parse(box.Groups(1).Value, Globalization.CultureInfo.InvariantCulture)).ToArray()
    End Function

    ''' <summary>The codes in the Converted Successfully list, a line each.</summary>
    Private Shared Function ValidCodes(ByVal form As Form1) As IEnumerable(Of String)
        ' The text is split on CRLF only, with empty entries dropped, so the line break after the
        ' last code adds no empty code.
        Return form.TxtBoxValidCodes.Text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(code) code.Trim())
    End Function

    ''' <summary>Converts the lines given, as Code 39, from a text file on the file tab.</summary>
    Private Shared Sub ConvertFileOf(ByVal form As Form1, ByVal ParamArray lines() As String)
        ' Each call writes its input into a new folder of its own, so the codes file never appears
        ' among the output folder's files.
        Dim codes As String = Path.Combine(NewFolder(), "codes.txt")
        ' Lines are joined with LF and end with one, so the conversion reads a file with Unix line
        ' ends and a final line break.
        File.WriteAllText(codes, String.Join(vbLf, lines) & vbLf)
        form.ComboBoxConvertTo.Text = "Code 39"
        form.TxtFileToConvert.Text = codes
        ' Index 2 is the file tab; the other tests use 0 for typed codes and 1 for random codes.
        form.TabInput.SelectedIndex = 2
        form.Button10.PerformClick()
    End Sub

    ''' <summary>
    ''' One valid code and one lower-case code. The lower-case one is rejected with the reason
    ''' shown, and the PDF is the only file in the output folder, so typed input writes no list
    ''' files.
    ''' </summary>
    <Fact>
    Public Sub TypedCodesGiveThePdfAndTheValidAndRejectedLists()
        Dim form As Form1 = Started()
        form.ComboBoxConvertTo.Text = "Code 39"
        form.TxtBoxManBarcodesInput.Text = "ABC123" & vbCrLf & "abc" & vbCrLf
        form.TabInput.SelectedIndex = 0
        form.Button10.PerformClick()

        ' Single on the page tops shows both that the PDF was written and that it has exactly one
        ' page.
        Assert.Single(PageTops(Output(form, ".pdf")))
        Assert.Equal("ABC123" & vbNewLine, form.TxtBoxValidCodes.Text)
        Assert.Equal("abc" & vbNewLine, form.TxtBoxInvalidCode.Text)
        Assert.True(form.LabelWarning.Visible)
        Assert.Equal("Only A-Z, 0-9, space and - . $ / + %", form.LabelReason.Text)
        ' The status has two dots and one space after "Converted" but two spaces after "Rejected",
        ' and these checks keep that exact spacing.
        Assert.Contains("Number Converted.. 1", form.lblstatus.Text)
        Assert.Contains("Number Rejected..  1", form.lblstatus.Text)
        Assert.Equal({Output(form, ".pdf")}, Directory.GetFiles(form.TxtOutputFolder.Text))
        Assert.True(form.GroupBoxConvLog.Visible)
        ' Once the log group is shown, the form is expected to have grown to its maximum width.
        Assert.Equal(form.MaximumSize.Width, form.Width)
        form.Close()
    End Sub

    <Fact>
    Public Sub RandomCodesGiveAPdfOfTheAskedNumberOfCodes()
        Dim form As Form1 = Started()
        form.ComboBoxConvertTo.Text = "Code 39"
        form.TxtNumCodes.Text = "3"
        form.TabInput.SelectedIndex = 1
        form.Button10.PerformClick()

        ' Empty entries are kept here, so a trailing line break would appear as a fourth, empty
        ' code and fail the count of three.
        Dim codes() As String = form.TxtBoxAutoBarcodesInput.Text.Split({vbCrLf}, StringSplitOptions.None)
        Assert.Equal(3, codes.Length)
        ' Random Code 39 codes are expected to be seven upper-case letters or digits.
        Assert.All(codes, Sub(code) Assert.Matches("^[A-Z0-9]{7}$", code))
        ' All generated codes must be accepted, in the order they were generated.
        Assert.Equal(codes, ValidCodes(form))
        Assert.Single(PageTops(Output(form, ".pdf")))
        form.Close()
    End Sub

    ''' <summary>
    ''' Each type's own random codes must all be accepted. A type that fails is recorded with its
    ''' rejected codes, so a single run names every failing type rather than stopping at the first.
    ''' </summary>
    <Fact>
    Public Sub RandomCodesOfTypesWithACheckDigitOrAFixedLayoutAllConvert()
        Dim form As Form1 = Started()
        form.TxtNumCodes.Text = "5"
        form.TabInput.SelectedIndex = 1

        Dim rejected As New List(Of String)
        ' Between clicks only the type changes; the tab stays on random codes and the count stays
        ' at 5.
        For Each type As String In {"EAN-13", "EAN-8", "UPC-A", "UPC-E", "RSS-14", "POSTNET", "Codabar", "ISBN"}
            form.ComboBoxConvertTo.Text = type
            form.Button10.PerformClick()
            Dim codes() As String = form.TxtBoxAutoBarcodesInput.Text.Split({vbCrLf}, StringSplitOptions.None)
            Assert.Equal(5, codes.Length)
            If Not codes.SequenceEqual(ValidCodes(form)) Then
                rejected.Add(type & ": " & form.TxtBoxInvalidCode.Text.Trim())
            End If
        Next
        Assert.Empty(rejected)
        form.Close()
    End Sub

    <Fact>
    Public Sub CodesFromAFileGiveThePdfAndTheConvertedAndErrorLists()
        Dim form As Form1 = Started()
        ' ABC123 and XYZ are valid Code 39, while the lower-case abc is not, which gives two
        ' converted codes and one error.
        ConvertFileOf(form, "ABC123", "abc", "XYZ")

        Assert.Single(PageTops(Output(form, ".pdf")))
        ' File input writes one code a line, in input order, to files named after the output file
        ' with "_converted.txt" and "_convert_error.txt" added.
        Assert.Equal({"ABC123", "XYZ"}, File.ReadAllLines(Output(form, "_converted.txt")))
        Assert.Equal({"abc"}, File.ReadAllLines(Output(form, "_convert_error.txt")))
        Assert.Contains(form.TxtOutputFile.Text & "_converted.txt", form.SucessFile.Text)
        Assert.Contains(form.TxtOutputFile.Text & "_convert_error.txt", form.ErrorFile.Text)
        form.Close()
    End Sub

    ''' <summary>
    ''' When no code converts, no converted list is written and the label says so, yet the PDF is
    ''' still created.
    ''' </summary>
    <Fact>
    Public Sub AFileOfOnlyRejectedCodesLeavesNoConvertedList()
        Dim form As Form1 = Started()
        ' a(b)\c holds parentheses and a backslash, which PostScript treats specially inside
        ' strings, and the error list must keep it exactly as typed.
        ConvertFileOf(form, "abc", "a(b)\c")

        Assert.False(File.Exists(Output(form, "_converted.txt")))
        Assert.Equal({"abc", "a(b)\c"}, File.ReadAllLines(Output(form, "_convert_error.txt")))
        Assert.Equal("No Codes Converted", form.SucessFile.Text)
        Assert.True(File.Exists(Output(form, ".pdf")))
        form.Close()
    End Sub

    <Fact>
    Public Sub CodesThatFillAPageGoOnTheNextOneAtTheSamePlace()
        Dim form As Form1 = Started()
        form.ComboBoxConvertTo.Text = "Code 39"
        form.TxtScale.Text = "50"
        form.ChkBoxMultiCodesPerRow.Checked = False
        ' One code a row: at 50% a 72 pt code with 10 pt of text below takes 41 pt, and 7.2 pt
        ' between rows, so a page holds 16 rows.
        form.TxtBoxManBarcodesInput.Text = String.Join(Environment.NewLine, Enumerable.Range(1, 30).Select(Function(i) "CODE" & i))
        form.TabInput.SelectedIndex = 0
        form.Button10.PerformClick()

        ' Sixteen rows fill the first page and the other fourteen go on the second, so there
        ' should be two page tops.
        Dim tops() As Double = PageTops(Output(form, ".pdf"))
        Assert.Equal(2, tops.Length)
        ' Both pages must start their drawing at the same height, within 0.01 pt.
        Assert.InRange(tops(1), tops(0) - 0.01, tops(0) + 0.01)
        ' 792 pt is an 11-inch page height, and the first row must start at least 7.2 pt (a tenth
        ' of an inch) below it.
        Assert.True(tops(0) <= 792 - 7.2)
        form.Close()
    End Sub

    <Fact>
    Public Sub OptionsTypedWithTheirUnitsAndADecimalCommaConvert()
        Dim form As Form1 = Started()
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' The culture is switched only around the click and restored in Finally, so a failing
        ' conversion cannot leave de-DE on the thread.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            form.ComboBoxConvertTo.Text = "Code 39"
            form.TxtFontSize.Text = "12 pt"
            form.TxtScale.Text = "80"
            form.CheckBoxShowBorder.Checked = True
            ' "0,1" with an inch mark is a tenth of an inch written with a German decimal comma.
            form.TxtLeftPad.Text = "0,1"""
            form.TxtBoxManBarcodesInput.Text = "ABC123"
            form.Button10.PerformClick()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try

        Assert.Equal({"ABC123"}, ValidCodes(form))
        Assert.Single(PageTops(Output(form, ".pdf")))
        form.Close()
    End Sub

    ''' <summary>
    ''' Each sample is a value its type should accept. A type fails when the accepted list does not
    ''' hold exactly that value, and all failing types are collected before the assertion.
    ''' </summary>
    <Fact>
    Public Sub EveryTypeConvertsACodeItAccepts()
        Dim samples As New Dictionary(Of String, String) From {
            {"Australia Post", "5956439111ABA"}, {"Aztec Code", "aB3xY9z"}, {"Codabar", "A0123456B"}, {"Code 11", "0123456"},
            {"Code 25", "0123456"}, {"Code 39", "ABC1234"}, {"Code 93", "ABC1234"}, {"Code 128", "Count1234"},
            {"Data Matrix 10x10", "a"}, {"Data Matrix 12x12", "abc"}, {"Data Matrix 14x14", "abcdef"}, {"Data Matrix 16x16", "abcdefghij"},
            {"Data Matrix 8x18", "abc"}, {"Data Matrix 8x32", "abcdefgh"}, {"EAN-13", "977147396801"}, {"EAN-8", "9031101"},
            {"EAN-2", "05"}, {"EAN-5", "90200"}, {"RSS-14", "(01)24012345678905"}, {"RSS Limited", "(01)15012345678907"},
            {"RSS Expanded", "(01)95012345678903"}, {"Interleaved 2 of 5", "24012345678905"}, {"ISBN", "978-1-56581-231-4 52250"},
            {"Japan Post", "6540123789-A-K-Z"}, {"KIX", "1231FZ13XHS"}, {"MaxiCode", "THIS IS MAXICODE"}, {"MSI", "01234"},
            {"USPS OneCode", "01234567094987654321012345678"}, {"PDF417", "This is PDF417"}, {"Pharmacode", "117480"},
            {"Plessey", "01234ABC"}, {"POSTNET", "01234"}, {"QR Code", "This is QR Code"}, {"Royal Mail", "LE28HS9Z"},
            {"UPC-A", "416000336108"}, {"UPC-E", "0012345"}}
        Dim form As Form1 = Started()
        ' The keys must equal the combo box's items element by element, so a type added to the
        ' form needs a sample here.
        Assert.Equal(samples.Keys, form.ComboBoxConvertTo.Items.Cast(Of String)())

        Dim rejected As New List(Of String)
        For Each sample In samples
            form.ComboBoxConvertTo.Text = sample.Key
            form.TxtBoxManBarcodesInput.Text = sample.Value
            form.Button10.PerformClick()
            ' Trim drops the line break after the single accepted code before the comparison.
            If form.TxtBoxValidCodes.Text.Trim() <> sample.Value Then rejected.Add(sample.Key)
        Next
        Assert.Empty(rejected)
        form.Close()
    End Sub

    <Fact>
    Public Sub OpenOutputFolderAsksExplorerForTheFolder()
        Dim form As Form1 = Started()
        Dim log As String = ExplorerLog()
        form.TxtBoxManBarcodesInput.Text = "ABC123"
        form.Button10.PerformClick()
        form.OpenPDF.PerformClick()

        ' Explorer should be asked to open exactly the output folder, as the stub script on PATH
        ' records it.
        Assert.Equal(form.TxtOutputFolder.Text, Opened(log))
        form.Close()
    End Sub

End Class
