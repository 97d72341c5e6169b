' Partial form code that checks the page-layout text boxes, clears the form between runs, converts
' units and builds random sample content for the selected barcode type. RandomBarcodeGenerate
' reads the count from TxtNumCodes and the selection in ComboBoxConvertTo. It finds that
' selection's row in the shared bcode_encoding table and calls RandGenEncoding once per output
' line. RandGenEncoding builds each value from GenerateRandomString, GenerateRandomNumericString
' and GenerateRandomFromArray, which all draw indexes through Rnd_Numeric.
' DisplayEncodingRulesfromType reads the same table, using column 0 for matching and column 6 for
' the rule text. TxtNumCodes must hold a number before generation runs, because
' RandomBarcodeGenerate converts it with CDbl and does not check it first.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Function DisplayEncodingRulesfromType(ByVal encoding_type As String)

        Dim index As Integer

        Dim convert_type As String

        ' The match uses the current combo box text, not the encoding_type argument, so the label
        ' always follows whatever type is selected on screen.
        convert_type = ComboBoxConvertTo.Text

        ' Rows are scanned in order and Exit For stops at the first row whose column 0 matches. If
        ' no row matches, LabelReason keeps its previous text and visibility.
        For index = 0 To bcode_encoding.GetUpperBound(0)

            ' Compare the displayed barcode type with scheme of the available barcode types 
            If convert_type = bcode_encoding(index, 0) Then

                LabelReason.Text = bcode_encoding(index, 6)

                LabelReason.Visible = True


                Exit For

            End If

        Next


        ' The constant 1 is returned whether or not a row matched, so callers cannot learn the
        ' outcome from it.
        Return 1

    End Function

    Public Function ClearBoxes()

        ' Resets the form to the ORIG_WIDTH value so the conversion log group, hidden below, no
        ' longer takes up room.
        Me.Width = ORIG_WIDTH

        GroupBoxConvLog.Visible = False

        TxtBoxAutoBarcodesInput.Clear()


        TxtBoxManBarcodesInput.Clear()

        TxtBoxValidCodes.Clear()
        TxtBoxInvalidCode.Clear()

        OpenPDF.Visible = False

        LabelWarning.Visible = False

        LabelReason.Visible = False

        lblstatus.Text = ""

        ' These attributes may have been set during a failed convert. Reset to defaults

        ' SucessFile
        SucessFile.Text = "File with List of Converted codes"
        SucessFile.Visible = False

        ' ErrorFile

        ErrorFile.Text = "File with List of Unconverted Codes"
        ErrorFile.Visible = False

        ' Always returns 1; nothing here can fail short of a control being missing.
        Return 1

    End Function

    ''' <summary>
    ''' Builds an RRGGBB string from the colour's byte channels; alpha is ignored.
    ''' </summary>
    Private Function ColorHex(ByVal FColor As Color) As String
        Dim red As String = Hex(FColor.R)
        Dim green As String = Hex(FColor.G)
        Dim blue As String = Hex(FColor.B)
        ' Hex gives a single character for values below 16, so each channel is padded to two.
        ' Example: R=10, G=255, B=0 gives "A", "FF" and "0", which become "0AFF00".
        If (red.Trim().Length = 1) Then red = "0" & red.Trim()
        If (green.Trim().Length = 1) Then green = "0" & green.Trim()
        If (blue.Trim().Length = 1) Then blue = "0" & blue.Trim()
        ColorHex = red & green & blue
    End Function

    'Custom points to  Pixels in PDF
    Public Function CustomPointstoPixel(ByVal Point As String) As Decimal


        ' CDec throws on text that is not a number, so the caller must pass numeric text. Example:
        ' "12" gives 12 * 1.5 = 18.
        Dim Pixel As Decimal = CDec(Point)
        Return Convert.ToDecimal(Pixel * 1.5)
    End Function 'CustomPointstoPixel


    'Custom Inches to Pixels in PDF

    Public Function InchtoPixel(ByVal Inch As String) As Decimal
        ' Uses 72 units per inch. Example: "8.5" gives 612. Non-numeric text makes CDec throw.
        Dim Pixel As Decimal = CDec(Inch)
        Pixel = Pixel * 72
        Return Pixel
    End Function 'InchtoPixel

    'Custom Inches to Pixels in PDF

    Public Function InchtoPixel(ByVal Inch As Decimal) As Decimal

        ' Decimal overload of the same 72-per-inch rule, for callers that already hold a number.
        Return Inch * 72

    End Function 'InchtoPixel

    Private Sub TxtBottomMargin_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtBottomMargin.Validating
        Dim userInput As String

        ' Chr(34) is the double quote, so a value typed as 2.5" is checked as 2.5.
        userInput = TxtBottomMargin.Text.Replace(Chr(34), "").Trim()
        ' Val returns 0 for text it cannot read, so plain Or is enough here. The IsNumeric test
        ' rejects such text whatever Val returns. Accepted range is 0 to 11.7, with both ends
        ' included.
        If Not (IsNumeric(userInput)) Or Val(userInput) < 0 Or Val(userInput) > 11.7 Then
            MessageBox.Show("Only use numbers 0 or 1 - 11.7", "Input Error")
            ' Selecting the whole text lets the user overwrite the rejected value at once.
            TxtBottomMargin.SelectionStart = 0
            TxtBottomMargin.SelectionLength = TxtBottomMargin.Text.Length
            ' Cancel keeps focus in this box until the value passes, so other code reading the
            ' margin sees either a checked value or the text that was there before the edit.
            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub


    Private Sub TxtTopMargin_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtTopMargin.Validating
        Dim userInput As String

        userInput = TxtTopMargin.Text.Replace(Chr(34), "").Trim()

        If Not (IsNumeric(userInput)) Or Val(userInput) < 0 Or Val(userInput) > 11.7 Then
            MessageBox.Show("Only use numbers 0 or 1 - 11.7", "Input Error")
            TxtTopMargin.SelectionStart = 0
            TxtTopMargin.SelectionLength = TxtTopMargin.Text.Length
            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub

    Private Sub TxtLeftMargin_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtLeftMargin.Validating
        Dim userInput As String

        userInput = TxtLeftMargin.Text.Replace(Chr(34), "").Trim()
        ' Left and right margins share the narrower 0 to 8.3 range; top and bottom use 0 to 11.7.
        If Not (IsNumeric(userInput)) Or Val(userInput) < 0 Or Val(userInput) > 8.3 Then
            MessageBox.Show("Only use numbers 0 or 1 - 8.3", "Input Error")
            TxtLeftMargin.SelectionStart = 0
            TxtLeftMargin.SelectionLength = TxtLeftMargin.Text.Length
            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub

    Private Sub TxtRightMargin_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtRightMargin.Validating
        Dim userInput As String

        userInput = TxtRightMargin.Text.Replace(Chr(34), "").Trim()
        If Not (IsNumeric(userInput)) Or Val(userInput) < 0 Or Val(userInput) > 8.3 Then
            MessageBox.Show("Only use numbers 0 or 1 - 8.3", "Input Error")
            TxtRightMargin.SelectionStart = 0
            TxtRightMargin.SelectionLength = TxtRightMargin.Text.Length
            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub

    Private Sub TxtTopSpacingBcode_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtTopSpacingBcode.Validating
        Dim userInput As String

        userInput = TxtTopSpacingBcode.Text.Replace(Chr(34), "").Trim()

        ' Unlike the margins, spacing may be negative, so the range is symmetric: -11.7 to 11.7.
        If Not (IsNumeric(userInput)) Or Val(userInput) < -11.7 Or Val(userInput) > 11.7 Then
            MessageBox.Show("Only use numbers -11.7  - 11.7", "Input Error")
            TxtTopSpacingBcode.SelectionStart = 0
            TxtTopSpacingBcode.SelectionLength = TxtTopSpacingBcode.Text.Length
            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub

    Private Sub TxtLeftSpacingBcode_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtLeftSpacingBcode.Validating
        Dim userInput As String

        userInput = TxtLeftSpacingBcode.Text.Replace(Chr(34), "").Trim()


        ' Horizontal spacing is bounded to -8.3 to 8.3.
        If Not (IsNumeric(userInput)) Or Val(userInput) < -8.3 Or Val(userInput) > 8.3 Then
            MessageBox.Show("Only use numbers -8.3 - 8.3", "Input Error")
            TxtLeftSpacingBcode.SelectionStart = 0
            TxtLeftSpacingBcode.SelectionLength = TxtLeftSpacingBcode.Text.Length
            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub


    Private Sub TxtScale_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtScale.Validating


        Dim userInput As String

        ' Strips the percent sign. Zero is rejected along with negatives, because the test is <=
        ' 0.
        userInput = TxtScale.Text.Replace("%", "").Trim()
        If Not (IsNumeric(userInput)) Or Val(userInput) <= 0 Then
            MessageBox.Show("Only use numbers greater than 0", "Input Error")
            TxtScale.SelectionStart = 0
            TxtScale.SelectionLength = TxtScale.Text.Length
            e.Cancel = True
        Else
            e.Cancel = False
        End If

    End Sub

    Private Sub TxtFontSize_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtFontSize.Validating

        Dim userInput As String

        ' Strips the "pt" suffix. This test rejects only negatives, so 0 passes.
        userInput = TxtFontSize.Text.Replace("pt", "").Trim()

        If Not (IsNumeric(userInput)) Or Val(userInput) < 0 Then
            MessageBox.Show("Only use numbers greater than 0", "Input Error")
            TxtFontSize.SelectionStart = 0
            TxtFontSize.SelectionLength = TxtFontSize.Text.Length
            e.Cancel = True
        Else
            e.Cancel = False
        End If


    End Sub

    Private Sub TxtFntTopOfset_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtFntTopOfset.Validating

        Dim userInput As String


        ' Same "pt" stripping and non-negative rule as the font size.
        userInput = TxtFntTopOfset.Text.Replace("pt", "").Trim()

        If Not (IsNumeric(userInput)) Or Val(userInput) < 0 Then
            MessageBox.Show("Only use numbers greater than or euqal to 0", "Input Error")

            TxtFntTopOfset.SelectionStart = 0
            TxtFntTopOfset.SelectionLength = TxtFntTopOfset.Text.Length
            e.Cancel = True
        Else
            e.Cancel = False
        End If

    End Sub

    Private Sub TxtBorderWidth_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtBorderWidth.Validating
        Dim userInput As String


        ' A border width of 0 is accepted.
        userInput = TxtBorderWidth.Text.Replace("pt", "").Trim()

        If Not (IsNumeric(userInput)) Or Val(userInput) < 0 Then
            MessageBox.Show("Only use numbers greater than or equal to 0", "Input Error")

            TxtBorderWidth.SelectionStart = 0
            TxtBorderWidth.SelectionLength = TxtBorderWidth.Text.Length
            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub

    Private Sub TxtLeftPad_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtLeftPad.Validating
        Dim userInput As String

        userInput = TxtLeftPad.Text.Replace(Chr(34), "").Trim() 'Replace inch symbol with no text

        ' Padding follows the margin ranges: 0 to 8.3 for left and right, and 0 to 11.7 for top
        ' and bottom.
        If Not IsNumeric(userInput) Or Val(userInput) < 0 Or Val(userInput) > 8.3 Then
            MessageBox.Show("Only use numbers 0 or 1 - 8.3", "Input Error")
            TxtLeftPad.SelectionStart = 0
            TxtLeftPad.SelectionLength = TxtLeftPad.Text.Length
            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub

    Private Sub TxtRightPad_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtRightPad.Validating
        Dim userInput As String


        userInput = TxtRightPad.Text.Replace(Chr(34), "").Trim() 'Replace inch symbol with no text
        If Not IsNumeric(userInput) Or Val(userInput) < 0 Or Val(userInput) > 8.3 Then
            MessageBox.Show("Only use numbers 0 or 1 - 8.3", "Input Error")
            TxtRightPad.SelectionStart = 0
            TxtRightPad.SelectionLength = TxtRightPad.Text.Length
            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub

    Private Sub TxtTopPad_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtTopPad.Validating
        Dim userInput As String

        userInput = TxtTopPad.Text.Replace(Chr(34), "").Trim() 'Replace inch symbol with no text

        If Not IsNumeric(userInput) Or Val(userInput) < 0 Or Val(userInput) > 11.7 Then
            MessageBox.Show("Only use numbers 0 or 1 - 11.7", "Input Error")
            TxtTopPad.SelectionStart = 0
            TxtTopPad.SelectionLength = TxtTopPad.Text.Length
            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub


    Private Sub TxtBtmPad_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtBtmPad.Validating
        Dim userInput As String

        userInput = TxtBtmPad.Text.Replace(Chr(34), "").Trim() 'Replace inch symbol with no text

        If Not IsNumeric(userInput) Or Val(userInput) < 0 Or Val(userInput) > 11.7 Then
            MessageBox.Show("Only use numbers 0 or 1 - 11.7", "Input Error")
            TxtBtmPad.SelectionStart = 0
            TxtBtmPad.SelectionLength = TxtBtmPad.Text.Length
            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub

    Private Sub TxtNumCodes_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtNumCodes.Validating
        Dim userInput As String

        ' A quote character is stripped here as in the inch fields. The count is still read as a
        ' plain number.
        userInput = TxtNumCodes.Text.Replace(Chr(34), "").Trim() 'Replace inch symbol with no text
        ' OrElse matters here. CDbl throws on non-numeric text, so it must not run until IsNumeric
        ' has passed. The range is 1 to 1000 inclusive, and fractions such as 2.6 pass.
        If Not (IsNumeric(userInput)) OrElse CDbl(userInput) > 1000 OrElse CDbl(userInput) < 1 Then
            MessageBox.Show("Only use numbers between 1 and 1000", "Input Error")
            TxtNumCodes.SelectionStart = 0
            TxtNumCodes.SelectionLength = TxtNumCodes.Text.Length
            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub

    Public Function RandomBarcodeGenerate()

        Dim BcodeContent As String = ""
        Dim index As Integer
        Dim IndexUpper As Integer

        IndexUpper = CInt(CDbl(TxtNumCodes.Text) - 1) ' Textbox index starts at 0, so human input = 1 less than machine

        Dim Encoding As String = ""
        Dim add_enc_option As String = ""

        ' This loop has no Exit For. If more than one row matches, the last one's column 5
        ' (encoding) and column 7 (options) are used. If none matches, both stay empty and every
        ' generated line is empty.
        For index = 0 To bcode_encoding.GetUpperBound(0)
            If ComboBoxConvertTo.Text = bcode_encoding(index, 0) Then
                Encoding = bcode_encoding(index, 5)
                add_enc_option = bcode_encoding(index, 7)
            End If
        Next index

        For index = 0 To IndexUpper

            BcodeContent = BcodeContent & RandGenEncoding(Encoding, add_enc_option)
            ' A CRLF goes between lines but not after the last, so N lines hold N-1 separators.
            If (index <> IndexUpper) Then
                BcodeContent = BcodeContent & vbCrLf
            End If

        Next index
        Return BcodeContent
    End Function


    Public Function RandGenEncoding(ByVal Encoding As String, ByVal additional_option As String)

        Dim content As String = ""

        ' Encodings are matched by exact, case-sensitive name. A name not listed here leaves
        ' content as an empty string.
        If (Encoding = "auspost") Then
            ' Fixed "595" plus 7 digits plus 3 uppercase alphanumerics gives 13 characters.
            content = "595" + GenerateRandomNumericString(7) + GenerateRandomString(3, True)
        ElseIf (Encoding = "azteccode") Then
            content = GenerateRandomString(7)
        ElseIf (Encoding = "rationalizedCodabar") Then
            content = "A" & GenerateRandomNumericString(7) & "B"
        ElseIf (Encoding = "code11") Then
            content = GenerateRandomNumericString(7)
        ElseIf (Encoding = "code2of5") Then
            content = GenerateRandomNumericString(7)
        ElseIf (Encoding = "code39") Then
            content = GenerateRandomString(7, True)
        ElseIf (Encoding = "code93") Then
            content = GenerateRandomString(7, True)
        ElseIf (Encoding = "code128") Then

            Dim code_128_start_codes() As String = {"^103", "^104", "^105"} ' Start Partition
            ' Picks one of the three start tokens and adds 4 digits. Example: "^104" and "0427"
            ' give "^1040427".
            Dim code_128_start_code As String = GenerateRandomFromArray(code_128_start_codes, 1, True)
            content = code_128_start_code + GenerateRandomNumericString(4)


        ElseIf (Encoding = "datamatrix") Then
            ' InStr returns the 1-based position, or 0 when the text is absent, so any match
            ' counts as true. The tests run in order and the first size found picks the length. An
            ' option string with none of these sizes gets 10 characters.
            If (InStr(additional_option, "rows=10 columns=10")) Then
                content = GenerateRandomString(1)
            ElseIf (InStr(additional_option, "rows=12 columns=12")) Then
                content = GenerateRandomString(3)
            ElseIf (InStr(additional_option, "rows=14 columns=14")) Then
                content = GenerateRandomString(6)
            ElseIf (InStr(additional_option, "rows=16 columns=16")) Then
                content = GenerateRandomString(10)
            ElseIf (InStr(additional_option, "rows=8 columns=18")) Then
                content = GenerateRandomString(3)
            ElseIf (InStr(additional_option, "rows=8 columns=32")) Then
                content = GenerateRandomString(8)
            Else
                content = GenerateRandomString(10)
            End If
        ElseIf (Encoding = "ean13") Then
            content = GenerateRandomNumericString(12)
        ElseIf (Encoding = "ean8") Then
            content = GenerateRandomNumericString(7)
        ElseIf (Encoding = "ean2") Then
            content = GenerateRandomNumericString(2)
        ElseIf (Encoding = "ean5") Then
            content = GenerateRandomNumericString(5)
        ElseIf (Encoding = "rss14") Then
            content = "(01)" + GenerateRandomNumericString(13)
        ElseIf (Encoding = "rsslimited") Then

            Dim Value As Int64
            Do
                ' The 13-digit string is converted to Int64, which drops leading zeros. The loop
                ' keeps only values from 1000000000000 to 1999999999999, that is, strings starting
                ' with "1". About one draw in ten passes, so several passes are normal.
                Value = GenerateRandomNumericString(13)
            Loop Until Value < 2000000000000 And Value >= 1000000000000

            ' Converting back with ToString gives exactly 13 digits, because the accepted range
            ' has no leading zeros to lose.
            content = "(01)" + Value.ToString
        ElseIf (Encoding = "rssexpanded") Then
            content = "(01)" + GenerateRandomNumericString(14)
        ElseIf (Encoding = "interleaved2of5") Then
            content = GenerateRandomNumericString(14)
        ElseIf (Encoding = "isbn") Then

            ' Bounds 0 to 7 give eight pieces, laid out as "978-d-ddddd-ddd ddddd".
            Dim ISBN_13(7) As String
            ISBN_13(0) = "978"
            ISBN_13(1) = "-"
            ISBN_13(2) = GenerateRandomNumericString(1) & "-"
            ISBN_13(3) = GenerateRandomNumericString(5)
            ISBN_13(4) = "-"
            ISBN_13(5) = GenerateRandomNumericString(3)
            ISBN_13(6) = " "
            ISBN_13(7) = GenerateRandomNumericString(5)

            content = String.Concat(ISBN_13)

        ElseIf (Encoding = "japanpost") Then
            Dim JapanPostCode(6) As String
            ' 10 digits, then three single uppercase alphanumerics, each after a hyphen. Example
            ' shape: "0123456789-A-7-Q", 16 characters.
            JapanPostCode(0) = GenerateRandomNumericString(10)
            JapanPostCode(1) = "-"
            JapanPostCode(2) = GenerateRandomString(1, True)
            JapanPostCode(3) = "-"
            JapanPostCode(4) = GenerateRandomString(1, True)
            JapanPostCode(5) = "-"
            JapanPostCode(6) = GenerateRandomString(1, True)

            content = String.Concat(JapanPostCode)

        ElseIf (Encoding = "kix") Then

            content = GenerateRandomString(11, True)

        ElseIf (Encoding = "maxicode") Then
            content = GenerateRandomString(31, True)
        ElseIf (Encoding = "msi") Then
            content = GenerateRandomNumericString(5)
        ElseIf (Encoding = "onecode") Then

            content = GenerateRandomNumericString(29)

        ElseIf (Encoding = "pdf417") Then
            content = GenerateRandomString(14)
        ElseIf (Encoding = "pharmacode") Then

            ' A leading "0" plus 5 digits gives a 6-character value.
            content = "0" & GenerateRandomNumericString(5)

        ElseIf (Encoding = "plessey") Then
            Dim hex_upper As String() = {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "A", "B", "C", "D", "E", "F"}
            ' Draws 8 characters from the hex digits. The upper flag changes nothing because the
            ' letters are already uppercase.
            content = GenerateRandomFromArray(hex_upper, 8, True)
        ElseIf (Encoding = "postnet") Then
            content = GenerateRandomNumericString(5)
        ElseIf (Encoding = "qrcode") Then

            content = GenerateRandomString(5)

        ElseIf (Encoding = "royalmail") Then
            content = GenerateRandomString(8, True)
        ElseIf (Encoding = "upca") Then
            content = GenerateRandomNumericString(11)
        ElseIf (Encoding = "upce") Then

            ' A leading "0" plus 6 digits gives a 7-character value.
            content = "0" + GenerateRandomNumericString(6)
        End If

        Return content
    End Function


    Public Function Rnd_Numeric(ByVal Low As Integer, ByVal High As Integer) As Long
        ' Rnd returns a value from 0 up to but not including 1, so the product runs from 0 up to
        ' just under the span. Int then gives a whole number from Low to High inclusive. Example:
        ' Low 0, High 9 and Rnd 0.73 give Int(7.3) + 0 = 7.
        Return Int((High - Low + 1) * Rnd()) + Low ' Returns a random integer value between Low and High.
    End Function

    Public Function GenerateRandomString(ByRef lenStr As Integer, Optional ByVal upper As Boolean = False) As String

        ' 62 symbols: lowercase letters, uppercase letters and digits. When upper is True, both
        ' cases of a letter become the same uppercase letter. Each letter then turns up twice as
        ' often as each digit.
        Dim ArrChar = "abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789".ToCharArray()
        Dim Str = New Text.StringBuilder

        ' The loop appends before it tests, so at least one character is produced. It stops once
        ' the length equals lenStr.
        Do
            Str.Append(ArrChar(Rnd_Numeric(0, ArrChar.Length - 1)))
        Loop Until Str.Length = lenStr

        If (upper = True) Then
            Return Str.ToString.ToUpper
        Else
            Return Str.ToString
        End If

    End Function

    Public Function GenerateRandomNumericString(ByVal lenStr As Integer) As String
        Dim digits As String() = {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"}
        ' Each digit is drawn on its own, so leading zeros are kept. A length of 0 returns an
        ' empty string, because the loop in GenerateRandomFromArray does not run.
        Return GenerateRandomFromArray(digits, lenStr)
    End Function

    ''' <summary>
    ''' Joins count items, each picked at random from values. Example: {"^103", "^104", "^105"}
    ''' and 1 give one of the three.
    ''' </summary>
    Public Function GenerateRandomFromArray(ByVal values As String(), ByVal count As Integer, Optional ByVal upper As Boolean = False) As String
        Dim Str = New Text.StringBuilder
        ' Draws are independent, so the same item can repeat. A count of 0 leaves the builder
        ' empty.
        For i As Integer = 1 To count
            Str.Append(values(Rnd_Numeric(0, values.Length - 1)))
        Next
        ' ToUpper is applied to the joined text, after all picks are made.
        Return If(upper, Str.ToString.ToUpper, Str.ToString)
    End Function



End Class
