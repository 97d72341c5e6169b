' Turns barcode values into a PDF of printed barcodes, and holds the trial and activation checks
' and the saved options. Button10_Click takes the codes from one of three input tabs (typed,
' generated or read from a file) and extracts a PostScript template into the output folder. It
' checks each code by rendering it alone, writes the accepted codes as placed drawing commands,
' and converts the result to PDF through gsapi. Every file path passed between these methods is a
' name starting with a backslash, appended to TxtOutputFolder.Text. Form1_Load restores the
' options and runs the trial check; FormClosing saves the options.
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        ' Overwrites the chosen file with the accepted-codes box as it stands.
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, TxtBoxValidCodes.Text, False)
        End If
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ' Overwrites the chosen file with the rejected-codes box.
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, TxtBoxInvalidCode.Text, False)
        End If
    End Sub

    Private Sub OpenPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenPDF.Click
        ' LAST_OUTPUT_FOLDER is set by Button10_Click before this button is made visible. The
        ' quotes keep a folder path with spaces as one argument to Explorer.
        Shell("Explorer """ & LAST_OUTPUT_FOLDER & """", AppWinStyle.NormalFocus)
    End Sub

    ''' <summary>
    ''' Runs one whole conversion: it hides the log and result labels, builds the output names from
    ''' TxtOutputFile, and fills the .ps file from the selected tab. It then reports the counts,
    ''' converts the .ps to PDF, deletes the .ps and shows the log again.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        LabelWarning.Visible = False
        LabelReason.Visible = False
        Me.Width = ORIG_WIDTH
        GroupBoxConvLog.Visible = False
        ' Each name starts with a backslash so it can be appended straight to the folder path;
        ' Substring(1) drops it again for display.
        Dim ps_file As String = "\" & TxtOutputFile.Text & ".ps"
        Dim ps_file_valid As String = "\" & TxtOutputFile.Text & "_validation.ps"
        Dim pdf_valid As String = "\" & TxtOutputFile.Text & "_validation.pdf"
        Dim pdf_file As String = "\" & TxtOutputFile.Text & ".pdf"
        Dim convert_file As String = "\" & TxtOutputFile.Text & "_converted.txt"
        Dim convert_error_file As String = "\" & TxtOutputFile.Text & "_convert_error.txt"
        ' The template name is cut to 20 characters for the status text; a 25-character name shows
        ' its first 20 characters followed by "...".
        Dim template_str_len As Integer = ComboBoxConvertTo.Text.Length
        Dim append_str As String = ""
        If ComboBoxConvertTo.Text.Length > 20 Then
            template_str_len = 20
            append_str = "..."
        End If
        'Automatic Creation of Directory again done inside Parse File

        lblstatus.Text = Now.ToString & vbNewLine & "Encoding... " & ComboBoxConvertTo.Text.Substring(0, template_str_len) & append_str & vbNewLine & "Output File.. " & pdf_file.Substring(1) & vbNewLine
        ' Only the file tab fills this pair, holding the converted and rejected counts.
        Dim result(1) As String
        If TabInput.SelectedIndex = 0 Then
            ' Blank lines are dropped by RemoveEmptyEntries, so they are neither checked nor
            ' counted.
            GenerateBarcodeFromArray(TxtBoxManBarcodesInput.Text.Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries), ps_file, ps_file_valid, pdf_valid)
        ElseIf TabInput.SelectedIndex = 1 Then
            ClearBoxes()
            ' The generated codes go into their box first and are then split from it, so what is
            ' converted is exactly what is shown.
            TxtBoxAutoBarcodesInput.Text = RandomBarcodeGenerate()
            GenerateBarcodeFromArray(TxtBoxAutoBarcodesInput.Text.Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries), ps_file, ps_file_valid, pdf_valid)
        ElseIf TabInput.SelectedIndex = 2 Then
            result = GenerateBarcodeFromFile(ps_file, ps_file_valid, pdf_valid, convert_file, convert_error_file)
        End If

        Dim read_val_lines As Integer = 0
        Dim read_inval_lines As Integer = 0

        If TabInput.SelectedIndex = 2 Then
            ' The counts come back as strings and are converted to Integer here.
            read_val_lines = result(0)
            read_inval_lines = result(1)
            PanelError.Visible = False
            PanelSuccess.Visible = False
            SucessFile.Visible = True
            ErrorFile.Visible = True

            ' GenerateBarcodeFromFile deletes an empty list file, so a file name is shown only
            ' when at least one line went into it.
            If read_val_lines > 0 Then
                SucessFile.Text = "File with List of Converted codes" & vbNewLine & vbNewLine & convert_file.Substring(1) & vbNewLine & vbNewLine & "Open Output Folder to find file"
            Else

                SucessFile.Text = "No Codes Converted"
            End If
            If read_inval_lines > 0 Then
                ErrorFile.Text = "File with List of Unconverted Codes" & vbNewLine & vbNewLine & convert_error_file.Substring(1) & vbNewLine & vbNewLine & "Open Output Folder to find file"
            Else
                ErrorFile.Text = "No Errors found"
            End If
        Else
            ' Each code in the boxes ends with a new line, so Split returns one more item than
            ' there are codes and UBound equals the count. "A" & vbNewLine & "B" & vbNewLine
            ' splits into three items, UBound 2. An empty box splits into one empty item, giving
            ' 0.
            read_inval_lines = UBound(Split(TxtBoxInvalidCode.Text, vbNewLine))
            read_val_lines = UBound(Split(TxtBoxValidCodes.Text, vbNewLine))
            PanelError.Visible = True
            PanelSuccess.Visible = True
            SucessFile.Visible = False
            ErrorFile.Visible = False
        End If

        lblstatus.Text = lblstatus.Text & "Number Converted.. " & read_val_lines.ToString & vbNewLine & "Number Rejected..  " & read_inval_lines.ToString & vbNewLine
        If read_inval_lines > 0 Then
            lblstatus.Text = lblstatus.Text & "   Values Rejected due to errors." & vbNewLine & "   See red comments above." & vbNewLine
            LabelWarning.Visible = True
            ' Shows the encoding rules for the selected template so the user can see why codes
            ' were rejected.
            DisplayEncodingRulesfromType(ComboBoxConvertTo.Text)
        End If
        LAST_OUTPUT_FOLDER = TxtOutputFolder.Text
        OpenPDF.Visible = True
        ' Both PostScript and PDF live in the output folder; the .ps is deleted right after, so
        ' only the PDF remains.
        gsapi.ConvertFile_mike(TxtOutputFolder.Text & ps_file, TxtOutputFolder.Text & pdf_file)
        ToolStripProgressBar1.Value = 0

        'do some cleanup 'remove the temp file
        My.Computer.FileSystem.DeleteFile(TxtOutputFolder.Text & ps_file)

        Me.Width = EXPANDED_WIDTH
        GroupBoxConvLog.Visible = True
    End Sub

    ''' <summary>
    ''' Options are written to My.Settings only here, when the form closes.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        SaveLastState()
    End Sub

    ''' <summary>
    ''' Records the designed value of each option control in its DFLT_ field, then puts the
    ''' options saved at the last close into the controls. TxtLength and TxtWidth belong to the
    ''' licence, not to the options.
    ''' </summary>
    Private Sub LoadLastState()
        DFLT_ComboBoxConvertTo = ComboBoxConvertTo.Text
        DFLT_TxtOutputFolder = TxtOutputFolder.Text
        DFLT_TxtScale = TxtScale.Text
        DFLT_Txtbarcodeclr = Txtbarcodeclr.BackColor
        DFLT_ChkBoxShowText = ChkBoxShowText.Checked
        DFLT_CheckBoxShowBorder = CheckBoxShowBorder.Checked
        DFLT_ChkBoxIncludechk = ChkBoxIncludechk.Checked
        DFLT_TxtTopMargin = TxtTopMargin.Text
        DFLT_TxtBottomMargin = TxtBottomMargin.Text
        DFLT_TxtLeftMargin = TxtLeftMargin.Text
        DFLT_TxtRightMargin = TxtRightMargin.Text
        DFLT_TxtFontSize = TxtFontSize.Text
        DFLT_Txtfontclr = Txtfontclr.BackColor
        DFLT_CmbFontStyle = CmbFontStyle.Text
        DFLT_TxtFntTopOfset = TxtFntTopOfset.Text
        DFLT_CmbTxtAlign = CmbTxtAlign.Text
        DFLT_ChkBoxInclChkDiginText = ChkBoxInclChkDiginText.Checked
        DFLT_Txtbgcolor = Txtbgcolor.BackColor
        DFLT_TxtBorderWidth = TxtBorderWidth.Text
        DFLT_Txtborderclr = Txtborderclr.BackColor
        DFLT_TxtLeftPad = TxtLeftPad.Text
        DFLT_TxtRightPad = TxtRightPad.Text
        DFLT_TxtTopPad = TxtTopPad.Text
        DFLT_TxtBtmPad = TxtBtmPad.Text
        DFLT_ChkBoxMultiCodesPerRow = ChkBoxMultiCodesPerRow.Checked
        DFLT_TxtTopSpacingBcode = TxtTopSpacingBcode.Text
        DFLT_TxtLeftSpacingBcode = TxtLeftSpacingBcode.Text

        ComboBoxConvertTo.Text = My.Settings.ComboBoxConvertTo
        TxtOutputFolder.Text = My.Settings.TxtOutputFolder
        TxtScale.Text = My.Settings.TxtScale
        Txtbarcodeclr.BackColor = My.Settings.Txtbarcodeclr
        ChkBoxShowText.Checked = My.Settings.ChkBoxShowText
        CheckBoxShowBorder.Checked = My.Settings.CheckBoxShowBorder
        ChkBoxIncludechk.Checked = My.Settings.ChkBoxIncludechk
        TxtTopMargin.Text = My.Settings.TxtTopMargin
        TxtBottomMargin.Text = My.Settings.TxtBottomMargin
        TxtLeftMargin.Text = My.Settings.TxtLeftMargin
        TxtRightMargin.Text = My.Settings.TxtRightMargin
        TxtFontSize.Text = My.Settings.TxtFontSize
        Txtfontclr.BackColor = My.Settings.Txtfontclr
        CmbFontStyle.Text = My.Settings.CmbFontStyle
        TxtFntTopOfset.Text = My.Settings.TxtFntTopOfset
        CmbTxtAlign.Text = My.Settings.CmbTxtAlign
        ChkBoxInclChkDiginText.Checked = My.Settings.ChkBoxInclChkDiginText
        Txtbgcolor.BackColor = My.Settings.Txtbgcolor
        TxtBorderWidth.Text = My.Settings.TxtBorderWidth
        Txtborderclr.BackColor = My.Settings.Txtborderclr
        TxtLeftPad.Text = My.Settings.TxtLeftPad
        TxtRightPad.Text = My.Settings.TxtRightPad
        TxtTopPad.Text = My.Settings.TxtTopPad
        TxtBtmPad.Text = My.Settings.TxtBtmPad
        ChkBoxMultiCodesPerRow.Checked = My.Settings.ChkBoxMultiCodesPerRow
        TxtTopSpacingBcode.Text = My.Settings.TxtTopSpacingBcode
        TxtLeftSpacingBcode.Text = My.Settings.TxtLeftSpacingBcode
    End Sub

    ''' <summary>
    ''' Mirrors LoadLastState field for field; Save also keeps TxtLength and TxtWidth, which only
    ''' ActivateBarCodeGen sets.
    ''' </summary>
    Private Sub SaveLastState()
        My.Settings.ComboBoxConvertTo = ComboBoxConvertTo.Text
        My.Settings.TxtOutputFolder = TxtOutputFolder.Text
        My.Settings.TxtScale = TxtScale.Text
        My.Settings.Txtbarcodeclr = Txtbarcodeclr.BackColor
        My.Settings.ChkBoxShowText = ChkBoxShowText.Checked
        My.Settings.CheckBoxShowBorder = CheckBoxShowBorder.Checked
        My.Settings.ChkBoxIncludechk = ChkBoxIncludechk.Checked
        My.Settings.TxtTopMargin = TxtTopMargin.Text
        My.Settings.TxtBottomMargin = TxtBottomMargin.Text
        My.Settings.TxtLeftMargin = TxtLeftMargin.Text
        My.Settings.TxtRightMargin = TxtRightMargin.Text
        My.Settings.TxtFontSize = TxtFontSize.Text
        My.Settings.Txtfontclr = Txtfontclr.BackColor
        My.Settings.CmbFontStyle = CmbFontStyle.Text
        My.Settings.TxtFntTopOfset = TxtFntTopOfset.Text
        My.Settings.CmbTxtAlign = CmbTxtAlign.Text
        My.Settings.ChkBoxInclChkDiginText = ChkBoxInclChkDiginText.Checked
        My.Settings.Txtbgcolor = Txtbgcolor.BackColor
        My.Settings.TxtBorderWidth = TxtBorderWidth.Text
        My.Settings.Txtborderclr = Txtborderclr.BackColor
        My.Settings.TxtLeftPad = TxtLeftPad.Text
        My.Settings.TxtRightPad = TxtRightPad.Text
        My.Settings.TxtTopPad = TxtTopPad.Text
        My.Settings.TxtBtmPad = TxtBtmPad.Text
        My.Settings.ChkBoxMultiCodesPerRow = ChkBoxMultiCodesPerRow.Checked
        My.Settings.TxtTopSpacingBcode = TxtTopSpacingBcode.Text
        My.Settings.TxtLeftSpacingBcode = TxtLeftSpacingBcode.Text
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Restores options, sizes the form, proposes an output name, and fills the template list from
    ''' column 0 of bcode_encoding. It then reads or creates the stored trial value and either shows
    ''' the days left or closes the form after the purchase dialog.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs before the template list is filled; setting ComboBoxConvertTo.Text does not need
        ' the item to exist yet.
        LoadLastState()
        Me.Width = ORIG_WIDTH
        ' Year, month, day, hour and minute are joined without separators or padding.
        TxtOutputFile.Text = "BarGen" & Year(Now) & Month(Now) & Now.Day & Hour(Now) & Minute(Now)
        Dim i As Integer
        For i = 0 To bcode_encoding.GetUpperBound(0)
            ' Items keep the row order of bcode_encoding.
            ComboBoxConvertTo.Items.Add(bcode_encoding(i, 0))
        Next

        About.LinkLabel1.Links.Clear()
        ' Makes the first 20 characters of the About link open the licence page.
        About.LinkLabel1.Links.Add(0, 20, "http://www.vendor.example/barcodegenerator/license.php")


        ' Seeds VB's Rnd generator from the system timer.
        Randomize()
        ' Today is turned into a string in the current culture's date format, then encrypted and
        ' Base64-encoded.
        Dim get_date As String = Today
        Dim orig_value As String

        get_date = Convert.ToBase64String(Encrypt(get_date))
        ' Opened writable because the value may be written on first run or at activation.
        m_ConfigSection = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Adobe\PDF Settings", True)

        If m_ConfigSection Is Nothing Then
            m_ConfigSection = My.Computer.Registry.CurrentUser.CreateSubKey("Software\Adobe\PDF Settings")
        End If

        ' "<Nothing>" is the default returned when the value is absent, marking a first run. The
        ' first run stores today's encrypted date and reads it back, so orig_value is never the
        ' marker afterwards.
        orig_value = m_ConfigSection.GetValue("{65B2E542-E491-4762-90DB-C18B1201A093}", "<Nothing>")
        If orig_value.Equals("<Nothing>") Then
            m_ConfigSection.SetValue("{65B2E542-E491-4762-90DB-C18B1201A093}", get_date)
            orig_value = m_ConfigSection.GetValue("{65B2E542-E491-4762-90DB-C18B1201A093}", "<Nothing>")
        End If

        ' After activation the stored value equals Key_1, which CheckActivationStatus compares
        ' against.
        REGISTERED = CheckActivationStatus(orig_value)
        If Not CBool(REGISTERED) Then
            ActivateFullLicenseToolStripMenuItem.Visible = True
            Dim installdate As String = ""


            Dim InstallDateAsData As Date
            Try
                ' If the stored value is not valid Base64 or does not decrypt, installdate is left
                ' empty.
                installdate = Decrypt(Convert.FromBase64String(orig_value))

            Catch ex As Exception
                installdate = ""

            End Try
            InstallDateAsData = installdate
            ' Days from today to five days after the stored date. Stored three days ago gives 2
            ' and the title shows 2 days left; at five or more days it gives 0 or less and the
            ' expired branch runs.
            Dim x As Integer = DateDiff("d", Today, DateAdd("d", 5, InstallDateAsData))
            If x > 0 Then
                Me.Text = "Barcode Generator(" & x.ToString & " days left to buy a license)"

            Else
                Me.Text = "Your Subscription has expired"
                Me.Text = "Your Subscription has expired"
                BuyLicense.ShowDialog()
                ' Closing from Load ends the form once the purchase dialog is dismissed.
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' True only when the stored value and both licence settings match the two keys. And evaluates
    ''' all three comparisons.
    ''' </summary>
    Public Function CheckActivationStatus(ByVal get_date As String) As Boolean
        Dim res As Boolean = False
        If get_date = Key_1 And My.Settings.TxtLength = Key_1 And My.Settings.TxtWidth = Key_2 Then
            res = True
        End If

        Return res
    End Function
    ''' <summary>
    ''' On a matching code it marks the program registered, stores both keys in settings and saves
    ''' them at once. It overwrites the stored trial value with Key_1 so the next start passes
    ''' CheckActivationStatus, then hides the activation menu items.
    ''' </summary>
    Public Function ActivateBarCodeGen(ByVal activation_code As String) As Boolean
        Dim act As Boolean = False

        If Key_1 = activation_code Then

            REGISTERED = True
            My.Settings.TxtLength = Key_1
            My.Settings.TxtWidth = Key_2
            My.Settings.Save()
            Me.Text = "Barcode Generator"
            m_ConfigSection.SetValue("{65B2E542-E491-4762-90DB-C18B1201A093}", Key_1)
            act = True
            ActivateFullLicenseToolStripMenuItem.Visible = False
            Me.Visible = True
            Activate()
            BuyLicense.MinimizeBox = True
            ActivationMenu.Visible = False
        End If

        Return act
    End Function
    ''' <summary>
    ''' File-tab path: writes the template to the main .ps and empties the two list files. It checks
    ''' each input line alone, appending it to the converted or unconverted list. It then appends
    ''' all accepted codes to the main .ps at once and returns the accepted and rejected counts as
    ''' strings.
    ''' </summary>
    Public Function GenerateBarcodeFromFile(ByVal output_psfile As String, ByVal output_psfile_valid As String, ByVal output_pdf_valid As String, ByVal output_cnv_file As String, ByVal output_error_cnv_file As String) As String()

        ParseBorcodepsFile(output_psfile)

        'Read File and for each code call these routines and publish it 


        Dim result(1) As String

        Dim fNum As Integer = FreeFile()
        ' The input file is opened before any output is written, and it is closed in the Finally
        ' below even if a check throws.
        FileOpen(fNum, TxtFileToConvert.Text, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
        Dim val_out As String
        Dim val_out_raw() As String
        Dim val_lines_cnt As Integer = 0
        Dim val_out_arr() As String
        Dim val_read_cnt As Integer = 0
        Dim inval_read_cnt As Integer = 0
        Dim temp_validation_file As String

        My.Computer.FileSystem.WriteAllText(TxtOutputFolder.Text & output_cnv_file, "", False, System.Text.Encoding.ASCII)
        My.Computer.FileSystem.WriteAllText(TxtOutputFolder.Text & output_error_cnv_file, "", False, System.Text.Encoding.ASCII)

        ' The file is read whole only to count lines for the progress bar; the array is then
        ' replaced by a single-item one so the contents are not held.
        val_out_raw = File.ReadAllLines(TxtFileToConvert.Text)
        val_lines_cnt = val_out_raw.Length
        val_out_raw = New String(0) {}

        If val_lines_cnt > 0 Then
            ToolStripProgressBar1.Minimum = 0
            ToolStripProgressBar1.Maximum = val_lines_cnt
            ToolStripProgressBar1.Step = 1
            ToolStripProgressBar1.Value = 0
        End If
        temp_validation_file = "\temp_validate_ref.ps"
        ' The template is extracted once into a temp file; each check copies from it instead of
        ' rereading barcode.ps.
        ParseBorcodepsFile(temp_validation_file)
        Try
            While Not EOF(fNum) = True
                val_out = LineInput(fNum)


                'Validate individual codes
                val_out = ValidateBarcodeFromFile(val_out, output_psfile_valid, output_pdf_valid, temp_validation_file, output_cnv_file, output_error_cnv_file)


                ' ValidateBarcodeFromFile returns Nothing for a rejected code.
                If val_out IsNot Nothing Then
                    ' The array grows by one slot per accepted code.
                    ReDim Preserve val_out_arr(val_read_cnt)
                    val_out_arr(val_read_cnt) = val_out
                    val_read_cnt += 1
                Else
                    inval_read_cnt += 1
                End If
                Me.ToolStripProgressBar1.PerformStep()

            End While
        Finally
            FileClose(fNum)
        End Try
        ' With no accepted codes the array stays Nothing and the main .ps keeps only the template.
        If val_out_arr IsNot Nothing Then
            AppendBarcodepsFilewithData(val_out_arr, output_psfile)
        End If
        CleanupValidationFiles(temp_validation_file, output_psfile_valid, output_pdf_valid)
        ' An empty list file is deleted; Button10_Click uses the counts to report "No Codes
        ' Converted" or "No Errors found".
        If My.Computer.FileSystem.GetFileInfo(TxtOutputFolder.Text & output_cnv_file).Length = 0 Then
            My.Computer.FileSystem.DeleteFile(TxtOutputFolder.Text & output_cnv_file)
        End If

        If My.Computer.FileSystem.GetFileInfo(TxtOutputFolder.Text & output_error_cnv_file).Length = 0 Then
            My.Computer.FileSystem.DeleteFile(TxtOutputFolder.Text & output_error_cnv_file)
        End If
        ToolStripStatusLabel1.Text = "Conversion Status"
        result(0) = val_read_cnt
        result(1) = inval_read_cnt


        Return result
    End Function

    ''' <summary>
    ''' Typed or generated path: checks the codes first, then rewrites the main .ps from the
    ''' template and appends the accepted codes. The return value is always 1.
    ''' </summary>
    Public Function GenerateBarcodeFromArray(ByVal input_val() As String, ByVal output_psfile As String, ByVal output_psfile_valid As String, ByVal output_pdf_valid As String)

        'Validate each code in array.
        'Clear contents of autovalidated codes
        'Clear contents of invalid codes
        'open temp file - gensnshots
        'write valid codes into this.
        'gensnapshot
        'write valid codes into m_outputpsfile
        Dim val() As String = ValidateBarcodeFromArray(input_val, output_psfile_valid, output_pdf_valid)
        ' The template is written after the checks, so the main .ps is started fresh each run.
        ParseBorcodepsFile(output_psfile)
        If val IsNot Nothing Then
            AppendBarcodepsFilewithData(val, output_psfile)
        End If
        Return 1

    End Function
    ''' <summary>
    ''' Checks each code alone and writes it to the accepted or rejected box, one per line. It
    ''' returns the accepted codes in input order, or Nothing if none passed.
    ''' </summary>
    Public Function ValidateBarcodeFromArray(ByVal input_val() As String, ByVal output_psfile_valid As String, ByVal output_pdf_valid As String) As String()
        'call parsebarcodefile
        'loop appendbarcodefile
        Dim val_res_cnt As Integer
        Dim val_out_arr() As String
        Dim temp_validation_file As String
        temp_validation_file = "\temp_validate_ref.ps"
        TxtBoxValidCodes.Clear()
        TxtBoxInvalidCode.Clear()

        ' Empty input gives no items, and the progress bar is left as it was.
        If input_val.Count > 0 Then
            ToolStripProgressBar1.Minimum = 0
            ToolStripProgressBar1.Maximum = input_val.Count
            ToolStripProgressBar1.Step = 1
            ToolStripProgressBar1.Value = 0
        End If
        ParseBorcodepsFile(temp_validation_file)

        val_res_cnt = 0
        ' An empty array has upper bound -1, so the loop does not run.
        For i As Integer = 0 To input_val.GetUpperBound(0)
            If ValidateBarcodeIndividual(input_val(i), temp_validation_file, output_psfile_valid, output_pdf_valid) Then
                ' The trailing vbNewLine per code is what lets Button10_Click count lines with
                ' UBound.
                TxtBoxValidCodes.Text = TxtBoxValidCodes.Text & input_val(i) & vbNewLine
                ReDim Preserve val_out_arr(val_res_cnt)
                val_out_arr(val_res_cnt) = input_val(i)
                val_res_cnt += 1
            Else
                TxtBoxInvalidCode.Text = TxtBoxInvalidCode.Text & input_val(i) & vbNewLine
            End If
            Me.ToolStripProgressBar1.PerformStep()
        Next
        ' The temp template made above is always removed here.
        CleanupValidationFiles(temp_validation_file, output_psfile_valid, output_pdf_valid)

        ToolStripStatusLabel1.Text = "Conversion Status"
        Return val_out_arr
    End Function
    ''' <summary>
    ''' Checks one line and appends it with a new line to the accepted or rejected list. Only an
    ''' accepted line is returned; otherwise the function result is Nothing.
    ''' </summary>
    Public Function ValidateBarcodeFromFile(ByVal input_val As String, ByVal output_psfile_valid As String, ByVal output_pdf_valid As String, ByVal one_time_parse_file As String, ByVal out_valid_txt As String, ByVal out_invalid_txt As String) As String
        If ValidateBarcodeIndividual(input_val, one_time_parse_file, output_psfile_valid, output_pdf_valid) Then
            My.Computer.FileSystem.WriteAllText(TxtOutputFolder.Text & out_valid_txt, input_val & vbNewLine, True, System.Text.Encoding.ASCII)
            ValidateBarcodeFromFile = input_val
        Else
            My.Computer.FileSystem.WriteAllText(TxtOutputFolder.Text & out_invalid_txt, input_val & vbNewLine, True, System.Text.Encoding.ASCII)
            'do not return any value
        End If

    End Function
    ''' <summary>
    ''' The temp template is deleted without an existence check, since ParseBorcodepsFile always
    ''' creates it before this runs.
    ''' </summary>
    Public Function CleanupValidationFiles(ByVal one_time_parse_file As String, ByVal output_psfile_valid As String, ByVal output_pdf_valid As String)
        'Do some cleanup 'remove the temp file
        My.Computer.FileSystem.DeleteFile(TxtOutputFolder.Text & one_time_parse_file)
        ' The validation files are only made when at least one code was checked.
        If My.Computer.FileSystem.FileExists(TxtOutputFolder.Text & output_psfile_valid) Then My.Computer.FileSystem.DeleteFile(TxtOutputFolder.Text & output_psfile_valid)
        If My.Computer.FileSystem.FileExists(TxtOutputFolder.Text & output_pdf_valid) Then My.Computer.FileSystem.DeleteFile(TxtOutputFolder.Text & output_pdf_valid)
        Return 1
    End Function
    ''' <summary>
    ''' Rebuilds the validation .ps from the clean template, appends this one code as its own page,
    ''' and renders it to the validation PDF. The result of gsapi.ConvertFile_mike is taken as
    ''' whether the code is valid.
    ''' </summary>
    Public Function ValidateBarcodeIndividual(ByVal input_val As String, ByVal one_time_parse_file As String, ByVal output_psfile_valid As String, ByVal output_pdf_valid As String) As Boolean
        Dim temp_val_arr(0) As String
        ToolStripStatusLabel1.Text = "Conversion Status.. Validating " & input_val.Replace(Environment.NewLine, "").Trim
        ' Copying first overwrites the previous code, so each render holds only the current one.
        CopypsFile(output_psfile_valid, one_time_parse_file)
        temp_val_arr(0) = input_val
        AppendBarcodepsFilewithData(temp_val_arr, output_psfile_valid)
        Return gsapi.ConvertFile_mike(TxtOutputFolder.Text & output_psfile_valid, TxtOutputFolder.Text & output_pdf_valid)
    End Function
    ''' <summary>
    ''' Copies one file into another inside the output folder, overwriting it as ASCII.
    ''' </summary>
    Public Function CopypsFile(ByVal output_file As String, ByVal input_file As String)
        Dim existingFileData As String

        existingFileData = My.Computer.FileSystem.ReadAllText(TxtOutputFolder.Text & input_file)
        My.Computer.FileSystem.WriteAllText(TxtOutputFolder.Text & output_file, existingFileData, False, System.Text.Encoding.ASCII)
        Return 1
    End Function

    ''' <summary>
    ''' Writes the part of barcode.ps between the template markers, markers included, into the
    ''' output folder. It creates the folder if needed and ends the text with two CRLFs so appended
    ''' commands start on a new line.
    ''' </summary>
    Public Function ParseBorcodepsFile(ByVal output_file As String)

        ' Read the entire file. 

        Dim fileData As String
        Try
            ' The bin\Debug location is tried first; if that read fails, barcode.ps is read from
            ' the program folder.
            fileData = My.Computer.FileSystem.ReadAllText(My.Application.Info.DirectoryPath & "\bin\Debug\barcode.ps")
        Catch ex As Exception
            fileData = My.Computer.FileSystem.ReadAllText(My.Application.Info.DirectoryPath & "\barcode.ps")
        End Try
        ' Every line ending is first made LF, then LF becomes CRLF. "a" & vbCr & "b" & vbCrLf &
        ' "c" & vbLf ends up with three CRLF endings and no doubled ones.
        fileData = Replace(Replace(fileData, vbCrLf, vbLf), vbCr, vbLf)
        fileData = Replace(fileData, vbLf, vbCrLf)

        Dim startPos As Integer
        Dim endPos As Integer
        Dim begin_mark As String
        Dim end_mark As String

        begin_mark = "% --BEGIN TEMPLATE--"
        end_mark = "% --END TEMPLATE--"

        ' InStr is 1-based and returns 0 when not found, so -1 gives a 0-based Substring index. A
        ' missing begin marker gives -1, and Substring then throws.
        startPos = InStr(fileData, begin_mark) - 1
        ' The end index points just past the end marker, so the marker is kept.
        endPos = InStr(fileData, end_mark) - 1 + end_mark.Length
        fileData = fileData.Substring(startPos, endPos - startPos) & vbCrLf & vbCrLf

        If My.Computer.FileSystem.DirectoryExists(TxtOutputFolder.Text) = False Then
            My.Computer.FileSystem.CreateDirectory(TxtOutputFolder.Text)
        End If

        'Write file - if file exists overwrite else simply create and write into a new file
        My.Computer.FileSystem.WriteAllText(TxtOutputFolder.Text & output_file, fileData, False, System.Text.Encoding.ASCII)
        Return 1
    End Function
    ''' <summary>
    ''' Builds the PostScript for the given codes on 612 by 792 pages and appends it to output_file.
    ''' It takes size and drawing procedure from the selected bcode_encoding row, and margins,
    ''' padding, colours and text options from the controls. It places codes left to right, top to
    ''' bottom, adding a page when one is full. If a single code does not fit in the area inside the
    ''' margins, only the font command and the final showpage are written.
    ''' </summary>
    Public Function AppendBarcodepsFilewithData(ByVal input_val() As String, ByVal output_file As String)
        Dim ps_commands As String = ""
        Dim bcode_type_val As String
        Dim bcode_proc_val As String

        'Required values are fetched from the selected combo box

        Dim font_size As Decimal
        Dim text_offsety As Decimal
        Dim bar_color As String
        Dim inc_space_val As Decimal
        Dim show_border_bool As Boolean
        Dim border_width_val As Decimal
        Dim border_clr_str As String
        Dim txt_clr_str As String
        Dim bg_clr As String
        Dim leftpad_val As Decimal
        Dim rightpad_val As Decimal
        Dim toppad_val As Decimal
        Dim bottompad_val As Decimal
        Dim font_cmd As String
        ' Page size in PostScript units, 72 per inch, for a US Letter page.
        Dim page_width As Decimal = 612
        Dim page_height As Decimal = 792
        Dim t_margin As Decimal
        Dim b_margin As Decimal
        Dim l_margin As Decimal
        Dim r_margin As Decimal
        Dim space_bw_codes_y As Decimal
        Dim space_bw_codes_x As Decimal
        Dim scale_y As Decimal
        Dim scale_x As Decimal
        Dim bcode_width As Decimal
        Dim bcode_height As Decimal

        ' The inch mark is removed before InchtoPixel gets the number.
        t_margin = InchtoPixel(TxtTopMargin.Text.Replace(Chr(34), "").Trim) ' Chr(34) - is double quotes
        b_margin = InchtoPixel(TxtBottomMargin.Text.Replace(Chr(34), "").Trim)
        l_margin = InchtoPixel(TxtLeftMargin.Text.Replace(Chr(34), "").Trim)
        r_margin = InchtoPixel(TxtRightMargin.Text.Replace(Chr(34), "").Trim)
        space_bw_codes_y = InchtoPixel(TxtTopSpacingBcode.Text.Replace(Chr(34), "").Trim)
        space_bw_codes_x = InchtoPixel(TxtLeftSpacingBcode.Text.Replace(Chr(34), "").Trim)
        ' Printable area inside the margins, used for the fit test below.
        Dim content_width As Decimal = page_width - l_margin - r_margin
        Dim content_height As Decimal = page_height - t_margin - b_margin


        ' "150%" becomes 1.5; the same scale is used for both axes.
        scale_y = CDec(TxtScale.Text.Replace("%", "").Trim) / 100
        scale_x = CDec(TxtScale.Text.Replace("%", "").Trim) / 100

        Dim selected_code_length As Integer = input_val.Length

        Dim template_str As String = ComboBoxConvertTo.Text
        bcode_type_val = ""
        ' Size, procedure and type come from the matching row. With no match they stay 0 or empty
        ' and the font size is not read; with duplicates the last row wins.
        For i As Integer = 0 To bcode_encoding.GetUpperBound(0)
            If template_str = bcode_encoding(i, 0) Then
                bcode_width = bcode_encoding(i, 1)
                bcode_height = bcode_encoding(i, 2)
                bcode_proc_val = bcode_encoding(i, 5)
                font_size = TxtFontSize.Text.Replace("pt", "").Trim
                bcode_type_val = bcode_encoding(i, 7)
            End If
        Next


        text_offsety = TxtFntTopOfset.Text.Replace("pt", "").Trim
        ' Height taken by the human-readable text under the bars.
        inc_space_val = font_size + text_offsety
        show_border_bool = CheckBoxShowBorder.Checked
        border_width_val = 0
        leftpad_val = 0
        rightpad_val = 0
        toppad_val = 0
        bottompad_val = 0
        ' Padding and border count toward the code's size only when the border is shown.
        If show_border_bool = True Then
            border_width_val = CustomPointstoPixel(TxtBorderWidth.Text.Replace("pt", "").Trim)
            leftpad_val = InchtoPixel(TxtLeftPad.Text.Replace(Chr(34), "").Trim)
            rightpad_val = InchtoPixel(TxtRightPad.Text.Replace(Chr(34), "").Trim)
            toppad_val = InchtoPixel(TxtTopPad.Text.Replace(Chr(34), "").Trim)
            bottompad_val = InchtoPixel(TxtBtmPad.Text.Replace(Chr(34), "").Trim)
        End If
        bar_color = ColorHex(Txtbarcodeclr.BackColor)
        txt_clr_str = ColorHex(Txtfontclr.BackColor)
        bg_clr = ColorHex(Txtbgcolor.BackColor)
        border_clr_str = ColorHex(Txtborderclr.BackColor)

        Dim bcode_extra_width As Decimal = 2 * border_width_val + leftpad_val + rightpad_val
        Dim bcode_extra_height As Decimal
        ' Below the bars, whichever is larger is reserved: the text height, or the bottom padding
        ' plus border. With no border, font 10 and offset 2, the text space 12 exceeds 0, so the
        ' extra height is 12.
        If inc_space_val < bottompad_val + border_width_val Then
            bcode_extra_height = 2 * border_width_val + toppad_val + bottompad_val
        Else
            bcode_extra_height = 2 * border_width_val + toppad_val + inc_space_val
        End If

        ' Footprint of one code after scaling. A 100 by 50 template with that extra height at 100%
        ' takes 100 by 62.
        Dim total_encode_width As Decimal = (bcode_width + bcode_extra_width) * scale_x
        Dim total_encode_height As Decimal = (bcode_height + bcode_extra_height) * scale_y


        ' Repeated after each page break so every page sets its font.
        font_cmd = vbNewLine & "/Helvetica findfont 10 scalefont setfont" & vbNewLine
        ps_commands = ps_commands & font_cmd


        Dim current_x As Decimal = 0 + l_margin
        ' The PostScript origin is the bottom-left corner, so the first row's baseline is the page
        ' height minus the top margin minus one code's height.
        Dim current_y As Decimal = page_height - t_margin - total_encode_height

        'code imprinting and pageset up

        Dim textcmd As String = ""
        textcmd = textcmd & bcode_type_val
        If ChkBoxIncludechk.Checked = True Then
            textcmd = textcmd & " includecheck"
        End If
        If ChkBoxShowText.Checked = True Then
            ' Text options use the raw control values with "pt" removed.
            textcmd = textcmd & " includetext textxalign=" & LCase(CmbTxtAlign.Text) & " textyoffset=" & TxtFntTopOfset.Text.Replace("pt", "").Trim & " textfont=" & CmbFontStyle.Text & " textsize=" & TxtFontSize.Text.Replace("pt", "").Trim & " textcolor=" & txt_clr_str

        End If


        If CheckBoxShowBorder.Checked = True Then
            ' InvariantCulture keeps a period as the decimal separator, as PostScript needs,
            ' whatever the system culture.
            textcmd = textcmd & " showborder borderwidth=" & TxtBorderWidth.Text.Replace("pt", "").Trim & " borderleft=" & leftpad_val.ToString(Globalization.CultureInfo.InvariantCulture) & " borderright=" & rightpad_val.ToString(Globalization.CultureInfo.InvariantCulture) & " bordertop=" & toppad_val.ToString(Globalization.CultureInfo.InvariantCulture) & " borderbottom=" & bottompad_val.ToString(Globalization.CultureInfo.InvariantCulture) & " bordercolor=" & border_clr_str
        End If
        textcmd = textcmd & " barcolor=" & bar_color & " backgroundcolor=" & bg_clr

        If content_width > total_encode_width And content_height > total_encode_height Then
            Dim i As Integer
            For i = 1 To selected_code_length


                ' Each code is drawn inside gsave/grestore so its moveto and scale do not carry to
                ' the next. The value is escaped so parentheses and backslashes cannot end the
                ' PostScript string early.
                ps_commands = ps_commands & "gsave" & vbNewLine & current_x.ToString(Globalization.CultureInfo.InvariantCulture) & " " & current_y.ToString(Globalization.CultureInfo.InvariantCulture) & " moveto " & scale_x.ToString(Globalization.CultureInfo.InvariantCulture) & " " & scale_y.ToString(Globalization.CultureInfo.InvariantCulture) & " scale " & "(" & EscapePsString(input_val(i - 1).Replace(Environment.NewLine, "").Trim) & ") (" & textcmd & ") " & bcode_proc_val & vbNewLine & "grestore" & vbNewLine

                current_x = current_x + (total_encode_width + space_bw_codes_x)
                ' A new row starts when the next code would cross the right margin, or after every
                ' code when several per row is off.
                If (current_x + total_encode_width) > (page_width - r_margin) Or ChkBoxMultiCodesPerRow.Checked = False Then

                    current_x = 0 + l_margin
                    ' The row step is one scaled code height plus the vertical gap.
                    current_y = current_y - total_encode_height - space_bw_codes_y


                End If
                ' Once a row would start below the bottom margin, placement returns to the top. A
                ' page break is written only if codes remain, since the final showpage below ends
                ' the last page.
                If current_y < 0 + b_margin Then
                    current_y = page_height - t_margin - total_encode_height
                    If (i < selected_code_length) Then

                        ps_commands = ps_commands & "showpage()" & vbNewLine & font_cmd
                    End If
                End If

            Next
        End If

        ps_commands = ps_commands & "showpage()" & vbNewLine

        ' Appends to the file that ParseBorcodepsFile or CopypsFile has just written.
        My.Computer.FileSystem.WriteAllText(TxtOutputFolder.Text & output_file, ps_commands, True, System.Text.Encoding.ASCII)



        Return 1
    End Function

    ''' <summary>
    ''' Backslashes are doubled first, so the backslashes added before parentheses are not doubled
    ''' again. "a(b\" becomes "a\(b\\".
    ''' </summary>
    Private Shared Function EscapePsString(ByVal value As String) As String
        Return value.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)")
    End Function

End Class
