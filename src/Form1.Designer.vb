Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ChkBoxMultiCodesPerRow = New System.Windows.Forms.CheckBox()
        Me.TxtLeftSpacingBcode = New System.Windows.Forms.TextBox()
        Me.TxtTopSpacingBcode = New System.Windows.Forms.TextBox()
        Me.LabelLeftSapcing = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TxtBtmPad = New System.Windows.Forms.TextBox()
        Me.TxtTopPad = New System.Windows.Forms.TextBox()
        Me.TxtRightPad = New System.Windows.Forms.TextBox()
        Me.TxtLeftPad = New System.Windows.Forms.TextBox()
        Me.TxtBorderWidth = New System.Windows.Forms.TextBox()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Txtborderclr = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Txtbgcolor = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.TxtFontSize = New System.Windows.Forms.TextBox()
        Me.Txtfontclr = New System.Windows.Forms.TextBox()
        Me.TxtFntTopOfset = New System.Windows.Forms.TextBox()
        Me.ChkBoxInclChkDiginText = New System.Windows.Forms.CheckBox()
        Me.CmbFontStyle = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CmbTxtAlign = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TxtOutputFile = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Txtbarcodeclr = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TxtRightMargin = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtLeftMargin = New System.Windows.Forms.TextBox()
        Me.TxtBottomMargin = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtTopMargin = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ChkBoxIncludechk = New System.Windows.Forms.CheckBox()
        Me.CheckBoxShowBorder = New System.Windows.Forms.CheckBox()
        Me.ChkBoxShowText = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtScale = New System.Windows.Forms.TextBox()
        Me.TxtOutputFolder = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboBoxConvertTo = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabOutput = New System.Windows.Forms.TabControl()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TabInput = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.TxtBoxManBarcodesInput = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TxtBoxAutoBarcodesInput = New System.Windows.Forms.TextBox()
        Me.TxtNumCodes = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TxtFileToConvert = New System.Windows.Forms.TextBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetToDefaultToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutBarcodeGeneratorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutBarcodeGeneratorToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBoxConvLog = New System.Windows.Forms.GroupBox()
        Me.ErrorFile = New System.Windows.Forms.Label()
        Me.SucessFile = New System.Windows.Forms.Label()
        Me.PanelError = New System.Windows.Forms.Panel()
        Me.TxtBoxInvalidCode = New System.Windows.Forms.TextBox()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.PanelSuccess = New System.Windows.Forms.Panel()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.TxtBoxValidCodes = New System.Windows.Forms.TextBox()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.OpenPDF = New System.Windows.Forms.Button()
        Me.lblstatus = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.LabelWarning = New System.Windows.Forms.Label()
        Me.LabelReason = New System.Windows.Forms.Label()
        Me.ActivateFullLicenseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabOutput.SuspendLayout()
        Me.TabInput.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBoxConvLog.SuspendLayout()
        Me.PanelError.SuspendLayout()
        Me.PanelSuccess.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(171, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Input Items to Convert to Barcodes"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(528, 189)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Advanced Output Options"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ChkBoxMultiCodesPerRow)
        Me.GroupBox5.Controls.Add(Me.TxtLeftSpacingBcode)
        Me.GroupBox5.Controls.Add(Me.TxtTopSpacingBcode)
        Me.GroupBox5.Controls.Add(Me.LabelLeftSapcing)
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Location = New System.Drawing.Point(266, 111)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(248, 71)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Barcode Spacing"
        '
        'ChkBoxMultiCodesPerRow
        '
        Me.ChkBoxMultiCodesPerRow.AutoSize = True
        Me.ChkBoxMultiCodesPerRow.Checked = True
        Me.ChkBoxMultiCodesPerRow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkBoxMultiCodesPerRow.Location = New System.Drawing.Point(13, 15)
        Me.ChkBoxMultiCodesPerRow.Name = "ChkBoxMultiCodesPerRow"
        Me.ChkBoxMultiCodesPerRow.Size = New System.Drawing.Size(162, 17)
        Me.ChkBoxMultiCodesPerRow.TabIndex = 4
        Me.ChkBoxMultiCodesPerRow.Text = "Fit Multiple Barcodes per row"
        Me.ChkBoxMultiCodesPerRow.UseVisualStyleBackColor = True
        '
        'TxtLeftSpacingBcode
        '
        Me.TxtLeftSpacingBcode.Location = New System.Drawing.Point(183, 50)
        Me.TxtLeftSpacingBcode.Name = "TxtLeftSpacingBcode"
        Me.TxtLeftSpacingBcode.Size = New System.Drawing.Size(59, 20)
        Me.TxtLeftSpacingBcode.TabIndex = 3
        Me.TxtLeftSpacingBcode.Text = "0.1 """
        '
        'TxtTopSpacingBcode
        '
        Me.TxtTopSpacingBcode.Location = New System.Drawing.Point(183, 28)
        Me.TxtTopSpacingBcode.Name = "TxtTopSpacingBcode"
        Me.TxtTopSpacingBcode.Size = New System.Drawing.Size(59, 20)
        Me.TxtTopSpacingBcode.TabIndex = 2
        Me.TxtTopSpacingBcode.Text = "0.1 """
        '
        'LabelLeftSapcing
        '
        Me.LabelLeftSapcing.AutoSize = True
        Me.LabelLeftSapcing.Location = New System.Drawing.Point(7, 54)
        Me.LabelLeftSapcing.Name = "LabelLeftSapcing"
        Me.LabelLeftSapcing.Size = New System.Drawing.Size(160, 13)
        Me.LabelLeftSapcing.TabIndex = 1
        Me.LabelLeftSapcing.Text = "Left Spacing Between Barcodes"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(6, 33)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(159, 13)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Top Spacing between barcodes"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TxtBtmPad)
        Me.GroupBox4.Controls.Add(Me.TxtTopPad)
        Me.GroupBox4.Controls.Add(Me.TxtRightPad)
        Me.GroupBox4.Controls.Add(Me.TxtLeftPad)
        Me.GroupBox4.Controls.Add(Me.TxtBorderWidth)
        Me.GroupBox4.Controls.Add(Me.Button14)
        Me.GroupBox4.Controls.Add(Me.Txtborderclr)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Location = New System.Drawing.Point(268, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(256, 104)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Bar Code Border Options"
        '
        'TxtBtmPad
        '
        Me.TxtBtmPad.Location = New System.Drawing.Point(193, 72)
        Me.TxtBtmPad.Name = "TxtBtmPad"
        Me.TxtBtmPad.Size = New System.Drawing.Size(53, 20)
        Me.TxtBtmPad.TabIndex = 27
        Me.TxtBtmPad.Text = "0"""
        '
        'TxtTopPad
        '
        Me.TxtTopPad.Location = New System.Drawing.Point(58, 73)
        Me.TxtTopPad.Name = "TxtTopPad"
        Me.TxtTopPad.Size = New System.Drawing.Size(66, 20)
        Me.TxtTopPad.TabIndex = 26
        Me.TxtTopPad.Text = "0"""
        '
        'TxtRightPad
        '
        Me.TxtRightPad.Location = New System.Drawing.Point(193, 46)
        Me.TxtRightPad.Name = "TxtRightPad"
        Me.TxtRightPad.Size = New System.Drawing.Size(53, 20)
        Me.TxtRightPad.TabIndex = 25
        Me.TxtRightPad.Text = "0.1"""
        '
        'TxtLeftPad
        '
        Me.TxtLeftPad.Location = New System.Drawing.Point(60, 45)
        Me.TxtLeftPad.Name = "TxtLeftPad"
        Me.TxtLeftPad.Size = New System.Drawing.Size(65, 20)
        Me.TxtLeftPad.TabIndex = 24
        Me.TxtLeftPad.Text = "0.1"""
        '
        'TxtBorderWidth
        '
        Me.TxtBorderWidth.Location = New System.Drawing.Point(80, 14)
        Me.TxtBorderWidth.Name = "TxtBorderWidth"
        Me.TxtBorderWidth.Size = New System.Drawing.Size(45, 20)
        Me.TxtBorderWidth.TabIndex = 23
        Me.TxtBorderWidth.Text = "1 pt"
        '
        'Button14
        '
        Me.Button14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.Location = New System.Drawing.Point(231, 17)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(20, 18)
        Me.Button14.TabIndex = 22
        Me.Button14.Text = "V"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Txtborderclr
        '
        Me.Txtborderclr.BackColor = System.Drawing.Color.Black
        Me.Txtborderclr.Location = New System.Drawing.Point(207, 16)
        Me.Txtborderclr.Name = "Txtborderclr"
        Me.Txtborderclr.Size = New System.Drawing.Size(42, 20)
        Me.Txtborderclr.TabIndex = 21
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(130, 77)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(62, 13)
        Me.Label22.TabIndex = 7
        Me.Label22.Text = "Bottom Pad"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(4, 78)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(48, 13)
        Me.Label21.TabIndex = 6
        Me.Label21.Text = "Top Pad"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(131, 52)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(54, 13)
        Me.Label20.TabIndex = 5
        Me.Label20.Text = "Right Pad"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 51)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(47, 13)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "Left Pad"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(138, 21)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(65, 13)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "Border Color"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(4, 22)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(69, 13)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Border Width"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button12)
        Me.GroupBox2.Controls.Add(Me.Txtbgcolor)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 132)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(254, 50)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Barcode Background"
        '
        'Button12
        '
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.Location = New System.Drawing.Point(162, 17)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(23, 18)
        Me.Button12.TabIndex = 18
        Me.Button12.Text = "V"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Txtbgcolor
        '
        Me.Txtbgcolor.BackColor = System.Drawing.Color.White
        Me.Txtbgcolor.Location = New System.Drawing.Point(125, 16)
        Me.Txtbgcolor.Name = "Txtbgcolor"
        Me.Txtbgcolor.Size = New System.Drawing.Size(60, 20)
        Me.Txtbgcolor.TabIndex = 17
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(16, 21)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(92, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Background Color"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button13)
        Me.GroupBox1.Controls.Add(Me.TxtFontSize)
        Me.GroupBox1.Controls.Add(Me.Txtfontclr)
        Me.GroupBox1.Controls.Add(Me.TxtFntTopOfset)
        Me.GroupBox1.Controls.Add(Me.ChkBoxInclChkDiginText)
        Me.GroupBox1.Controls.Add(Me.CmbFontStyle)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.CmbTxtAlign)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(257, 118)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Text Options"
        '
        'Button13
        '
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.Location = New System.Drawing.Point(226, 17)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(23, 18)
        Me.Button13.TabIndex = 20
        Me.Button13.Text = "V"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'TxtFontSize
        '
        Me.TxtFontSize.Location = New System.Drawing.Point(67, 17)
        Me.TxtFontSize.Name = "TxtFontSize"
        Me.TxtFontSize.Size = New System.Drawing.Size(54, 20)
        Me.TxtFontSize.TabIndex = 12
        Me.TxtFontSize.Text = "10"
        '
        'Txtfontclr
        '
        Me.Txtfontclr.BackColor = System.Drawing.Color.Black
        Me.Txtfontclr.Location = New System.Drawing.Point(196, 16)
        Me.Txtfontclr.Name = "Txtfontclr"
        Me.Txtfontclr.Size = New System.Drawing.Size(53, 20)
        Me.Txtfontclr.TabIndex = 19
        '
        'TxtFntTopOfset
        '
        Me.TxtFntTopOfset.Location = New System.Drawing.Point(67, 73)
        Me.TxtFntTopOfset.Name = "TxtFntTopOfset"
        Me.TxtFntTopOfset.Size = New System.Drawing.Size(54, 20)
        Me.TxtFntTopOfset.TabIndex = 11
        Me.TxtFntTopOfset.Text = "0 pt"
        '
        'ChkBoxInclChkDiginText
        '
        Me.ChkBoxInclChkDiginText.AutoSize = True
        Me.ChkBoxInclChkDiginText.Checked = True
        Me.ChkBoxInclChkDiginText.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkBoxInclChkDiginText.Location = New System.Drawing.Point(10, 99)
        Me.ChkBoxInclChkDiginText.Name = "ChkBoxInclChkDiginText"
        Me.ChkBoxInclChkDiginText.Size = New System.Drawing.Size(154, 17)
        Me.ChkBoxInclChkDiginText.TabIndex = 10
        Me.ChkBoxInclChkDiginText.Text = "Include Check Digit in Text"
        Me.ChkBoxInclChkDiginText.UseVisualStyleBackColor = True
        '
        'CmbFontStyle
        '
        Me.CmbFontStyle.FormattingEnabled = True
        Me.CmbFontStyle.Items.AddRange(New Object() {"Helvetica", "Arial", "Times"})
        Me.CmbFontStyle.Location = New System.Drawing.Point(67, 45)
        Me.CmbFontStyle.Name = "CmbFontStyle"
        Me.CmbFontStyle.Size = New System.Drawing.Size(180, 21)
        Me.CmbFontStyle.TabIndex = 9
        Me.CmbFontStyle.Text = "Helvetica"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 50)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 13)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "Font Style"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(135, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 13)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Font Color"
        '
        'CmbTxtAlign
        '
        Me.CmbTxtAlign.FormattingEnabled = True
        Me.CmbTxtAlign.Items.AddRange(New Object() {"Justify", "Left", "Center", "Right"})
        Me.CmbTxtAlign.Location = New System.Drawing.Point(187, 72)
        Me.CmbTxtAlign.Name = "CmbTxtAlign"
        Me.CmbTxtAlign.Size = New System.Drawing.Size(64, 21)
        Me.CmbTxtAlign.TabIndex = 5
        Me.CmbTxtAlign.Text = "Justify"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(127, 80)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Text Align"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(0, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Top Offset"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Font Size"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label31)
        Me.TabPage1.Controls.Add(Me.TxtOutputFile)
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.Button11)
        Me.TabPage1.Controls.Add(Me.Txtbarcodeclr)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.ChkBoxIncludechk)
        Me.TabPage1.Controls.Add(Me.CheckBoxShowBorder)
        Me.TabPage1.Controls.Add(Me.ChkBoxShowText)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.TxtScale)
        Me.TabPage1.Controls.Add(Me.TxtOutputFolder)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.ComboBoxConvertTo)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(528, 189)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Output Options"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(396, 70)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(25, 13)
        Me.Label31.TabIndex = 19
        Me.Label31.Text = ".pdf"
        '
        'TxtOutputFile
        '
        Me.TxtOutputFile.Location = New System.Drawing.Point(116, 65)
        Me.TxtOutputFile.Name = "TxtOutputFile"
        Me.TxtOutputFile.Size = New System.Drawing.Size(274, 20)
        Me.TxtOutputFile.TabIndex = 18
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(19, 69)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(89, 13)
        Me.Label30.TabIndex = 17
        Me.Label30.Text = "Output File Name"
        '
        'Button11
        '
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(468, 90)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(22, 18)
        Me.Button11.TabIndex = 16
        Me.Button11.Text = "V"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Txtbarcodeclr
        '
        Me.Txtbarcodeclr.BackColor = System.Drawing.Color.Black
        Me.Txtbarcodeclr.Location = New System.Drawing.Point(441, 89)
        Me.Txtbarcodeclr.Name = "Txtbarcodeclr"
        Me.Txtbarcodeclr.Size = New System.Drawing.Size(50, 20)
        Me.Txtbarcodeclr.TabIndex = 15
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(362, 94)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(74, 13)
        Me.Label16.TabIndex = 14
        Me.Label16.Text = "Barcode Color"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TxtRightMargin)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.TxtLeftMargin)
        Me.GroupBox3.Controls.Add(Me.TxtBottomMargin)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.TxtTopMargin)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Location = New System.Drawing.Point(226, 113)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(279, 70)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Paper Options"
        '
        'TxtRightMargin
        '
        Me.TxtRightMargin.Location = New System.Drawing.Point(202, 35)
        Me.TxtRightMargin.Name = "TxtRightMargin"
        Me.TxtRightMargin.Size = New System.Drawing.Size(57, 20)
        Me.TxtRightMargin.TabIndex = 7
        Me.TxtRightMargin.Text = "0.1"""
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(122, 39)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(67, 13)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "Right Margin"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(7, 39)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(60, 13)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "Left Margin"
        '
        'TxtLeftMargin
        '
        Me.TxtLeftMargin.Location = New System.Drawing.Point(73, 35)
        Me.TxtLeftMargin.Name = "TxtLeftMargin"
        Me.TxtLeftMargin.Size = New System.Drawing.Size(43, 20)
        Me.TxtLeftMargin.TabIndex = 4
        Me.TxtLeftMargin.Text = "0.1"""
        '
        'TxtBottomMargin
        '
        Me.TxtBottomMargin.Location = New System.Drawing.Point(203, 12)
        Me.TxtBottomMargin.Name = "TxtBottomMargin"
        Me.TxtBottomMargin.Size = New System.Drawing.Size(56, 20)
        Me.TxtBottomMargin.TabIndex = 3
        Me.TxtBottomMargin.Text = "0.1"""
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(122, 19)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(75, 13)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Bottom Margin"
        '
        'TxtTopMargin
        '
        Me.TxtTopMargin.Location = New System.Drawing.Point(73, 13)
        Me.TxtTopMargin.Name = "TxtTopMargin"
        Me.TxtTopMargin.Size = New System.Drawing.Size(43, 20)
        Me.TxtTopMargin.TabIndex = 1
        Me.TxtTopMargin.Text = "0.1"""
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 19)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(61, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Top Margin"
        '
        'ChkBoxIncludechk
        '
        Me.ChkBoxIncludechk.AutoSize = True
        Me.ChkBoxIncludechk.Checked = True
        Me.ChkBoxIncludechk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkBoxIncludechk.Location = New System.Drawing.Point(23, 163)
        Me.ChkBoxIncludechk.Name = "ChkBoxIncludechk"
        Me.ChkBoxIncludechk.Size = New System.Drawing.Size(179, 17)
        Me.ChkBoxIncludechk.TabIndex = 13
        Me.ChkBoxIncludechk.Text = "Include Check Digit if Applicable"
        Me.ChkBoxIncludechk.UseVisualStyleBackColor = True
        '
        'CheckBoxShowBorder
        '
        Me.CheckBoxShowBorder.AutoSize = True
        Me.CheckBoxShowBorder.Location = New System.Drawing.Point(23, 140)
        Me.CheckBoxShowBorder.Name = "CheckBoxShowBorder"
        Me.CheckBoxShowBorder.Size = New System.Drawing.Size(87, 17)
        Me.CheckBoxShowBorder.TabIndex = 12
        Me.CheckBoxShowBorder.Text = "Show Border"
        Me.CheckBoxShowBorder.UseVisualStyleBackColor = True
        '
        'ChkBoxShowText
        '
        Me.ChkBoxShowText.AutoSize = True
        Me.ChkBoxShowText.Checked = True
        Me.ChkBoxShowText.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkBoxShowText.Location = New System.Drawing.Point(23, 117)
        Me.ChkBoxShowText.Name = "ChkBoxShowText"
        Me.ChkBoxShowText.Size = New System.Drawing.Size(77, 17)
        Me.ChkBoxShowText.TabIndex = 11
        Me.ChkBoxShowText.Text = "Show Text"
        Me.ChkBoxShowText.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(335, 90)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(15, 13)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "%"
        '
        'TxtScale
        '
        Me.TxtScale.Location = New System.Drawing.Point(223, 87)
        Me.TxtScale.Name = "TxtScale"
        Me.TxtScale.Size = New System.Drawing.Size(105, 20)
        Me.TxtScale.TabIndex = 9
        Me.TxtScale.Text = "100"
        '
        'TxtOutputFolder
        '
        Me.TxtOutputFolder.Location = New System.Drawing.Point(98, 41)
        Me.TxtOutputFolder.Name = "TxtOutputFolder"
        Me.TxtOutputFolder.Size = New System.Drawing.Size(292, 20)
        Me.TxtOutputFolder.TabIndex = 3
        Me.TxtOutputFolder.Text = "C:\Documents and Settings\Jane Doe\My Documents\Temp\Barcode\VBoutput"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 90)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(189, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Barcode Size (100% is the default size)"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(397, 37)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(94, 23)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Change Folder"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Output Folder"
        '
        'ComboBoxConvertTo
        '
        Me.ComboBoxConvertTo.FormattingEnabled = True
        Me.ComboBoxConvertTo.Location = New System.Drawing.Point(98, 11)
        Me.ComboBoxConvertTo.Name = "ComboBoxConvertTo"
        Me.ComboBoxConvertTo.Size = New System.Drawing.Size(393, 21)
        Me.ComboBoxConvertTo.TabIndex = 1
        Me.ComboBoxConvertTo.Text = "Code 39"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Convert to.."
        '
        'TabOutput
        '
        Me.TabOutput.Controls.Add(Me.TabPage1)
        Me.TabOutput.Controls.Add(Me.TabPage2)
        Me.TabOutput.Location = New System.Drawing.Point(12, 292)
        Me.TabOutput.Name = "TabOutput"
        Me.TabOutput.SelectedIndex = 0
        Me.TabOutput.Size = New System.Drawing.Size(536, 215)
        Me.TabOutput.TabIndex = 2
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(16, 53)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(103, 13)
        Me.Label25.TabIndex = 4
        Me.Label25.Text = "Select Input Method"
        '
        'TabInput
        '
        Me.TabInput.Controls.Add(Me.TabPage3)
        Me.TabInput.Controls.Add(Me.TabPage4)
        Me.TabInput.Controls.Add(Me.TabPage5)
        Me.TabInput.Location = New System.Drawing.Point(12, 71)
        Me.TabInput.Name = "TabInput"
        Me.TabInput.SelectedIndex = 0
        Me.TabInput.Size = New System.Drawing.Size(536, 215)
        Me.TabInput.TabIndex = 5
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Button6)
        Me.TabPage3.Controls.Add(Me.Button5)
        Me.TabPage3.Controls.Add(Me.TxtBoxManBarcodesInput)
        Me.TabPage3.Controls.Add(Me.Label1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(528, 189)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Input Codes on Text Box"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(315, 140)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 23)
        Me.Button6.TabIndex = 3
        Me.Button6.Text = "Clear"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(116, 140)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(104, 23)
        Me.Button5.TabIndex = 2
        Me.Button5.Text = "Copy to Clipboard"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'TxtBoxManBarcodesInput
        '
        Me.TxtBoxManBarcodesInput.Location = New System.Drawing.Point(11, 24)
        Me.TxtBoxManBarcodesInput.Multiline = True
        Me.TxtBoxManBarcodesInput.Name = "TxtBoxManBarcodesInput"
        Me.TxtBoxManBarcodesInput.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtBoxManBarcodesInput.Size = New System.Drawing.Size(494, 111)
        Me.TxtBoxManBarcodesInput.TabIndex = 1
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.RadioButton1)
        Me.TabPage4.Controls.Add(Me.Label29)
        Me.TabPage4.Controls.Add(Me.Button2)
        Me.TabPage4.Controls.Add(Me.GroupBox6)
        Me.TabPage4.Controls.Add(Me.TxtNumCodes)
        Me.TabPage4.Controls.Add(Me.Label26)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(528, 189)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "Auto Generate Codes"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(185, 160)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(65, 17)
        Me.RadioButton1.TabIndex = 2
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Random"
        Me.RadioButton1.UseVisualStyleBackColor = True
        Me.RadioButton1.Visible = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(225, 3)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(280, 25)
        Me.Label29.TabIndex = 12
        Me.Label29.Text = "Random Barcode Generator"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(34, 154)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(97, 23)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "Generate Codes"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox6.Controls.Add(Me.Label28)
        Me.GroupBox6.Controls.Add(Me.Button4)
        Me.GroupBox6.Controls.Add(Me.Button3)
        Me.GroupBox6.Controls.Add(Me.TxtBoxAutoBarcodesInput)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(200, 180)
        Me.GroupBox6.TabIndex = 11
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Last Randomly Generated Barcodes"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(6, 18)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(163, 13)
        Me.Label28.TabIndex = 8
        Me.Label28.Text = "Last Randomly Generated Codes"
        Me.Label28.Visible = False
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(119, 151)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 10
        Me.Button4.Text = "Clear"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(6, 151)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(103, 23)
        Me.Button3.TabIndex = 9
        Me.Button3.Text = "Copy to Clipboard"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'TxtBoxAutoBarcodesInput
        '
        Me.TxtBoxAutoBarcodesInput.BackColor = System.Drawing.SystemColors.Window
        Me.TxtBoxAutoBarcodesInput.Location = New System.Drawing.Point(9, 19)
        Me.TxtBoxAutoBarcodesInput.Multiline = True
        Me.TxtBoxAutoBarcodesInput.Name = "TxtBoxAutoBarcodesInput"
        Me.TxtBoxAutoBarcodesInput.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtBoxAutoBarcodesInput.Size = New System.Drawing.Size(185, 126)
        Me.TxtBoxAutoBarcodesInput.TabIndex = 7
        '
        'TxtNumCodes
        '
        Me.TxtNumCodes.Location = New System.Drawing.Point(326, 86)
        Me.TxtNumCodes.Name = "TxtNumCodes"
        Me.TxtNumCodes.Size = New System.Drawing.Size(51, 20)
        Me.TxtNumCodes.TabIndex = 6
        Me.TxtNumCodes.Text = "10"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(219, 48)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(303, 18)
        Me.Label26.TabIndex = 1
        Me.Label26.Text = "Enter Number of Barcodes to Generate"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.TxtFileToConvert)
        Me.TabPage5.Controls.Add(Me.Button7)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(528, 189)
        Me.TabPage5.TabIndex = 2
        Me.TabPage5.Text = "Input from File"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TxtFileToConvert
        '
        Me.TxtFileToConvert.Location = New System.Drawing.Point(14, 56)
        Me.TxtFileToConvert.Name = "TxtFileToConvert"
        Me.TxtFileToConvert.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.TxtFileToConvert.Size = New System.Drawing.Size(488, 20)
        Me.TxtFileToConvert.TabIndex = 4
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(14, 18)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(145, 23)
        Me.Button7.TabIndex = 1
        Me.Button7.Text = "Add Text File to Convert"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(201, 27)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(149, 23)
        Me.Button10.TabIndex = 6
        Me.Button10.Text = "Generate Barcode to PDF "
        Me.Button10.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.MenuToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(791, 24)
        Me.MenuStrip1.TabIndex = 7
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'MenuToolStripMenuItem
        '
        Me.MenuToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResetToDefaultToolStripMenuItem, Me.ActivateFullLicenseToolStripMenuItem})
        Me.MenuToolStripMenuItem.Name = "MenuToolStripMenuItem"
        Me.MenuToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.MenuToolStripMenuItem.Text = "Settings"
        '
        'ResetToDefaultToolStripMenuItem
        '
        Me.ResetToDefaultToolStripMenuItem.Name = "ResetToDefaultToolStripMenuItem"
        Me.ResetToDefaultToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.ResetToDefaultToolStripMenuItem.Text = "Reset to Default"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutBarcodeGeneratorToolStripMenuItem, Me.AboutBarcodeGeneratorToolStripMenuItem1})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutBarcodeGeneratorToolStripMenuItem
        '
        Me.AboutBarcodeGeneratorToolStripMenuItem.Name = "AboutBarcodeGeneratorToolStripMenuItem"
        Me.AboutBarcodeGeneratorToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.AboutBarcodeGeneratorToolStripMenuItem.Text = "Help Topics"
        '
        'AboutBarcodeGeneratorToolStripMenuItem1
        '
        Me.AboutBarcodeGeneratorToolStripMenuItem1.Name = "AboutBarcodeGeneratorToolStripMenuItem1"
        Me.AboutBarcodeGeneratorToolStripMenuItem1.Size = New System.Drawing.Size(197, 22)
        Me.AboutBarcodeGeneratorToolStripMenuItem1.Text = "About Barcode Generator"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripProgressBar1, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 514)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(791, 22)
        Me.StatusStrip1.TabIndex = 9
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(100, 16)
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.AutoSize = False
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(400, 17)
        Me.ToolStripStatusLabel1.Text = "Conversion Status"
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBoxConvLog
        '
        Me.GroupBoxConvLog.Controls.Add(Me.ErrorFile)
        Me.GroupBoxConvLog.Controls.Add(Me.SucessFile)
        Me.GroupBoxConvLog.Controls.Add(Me.PanelError)
        Me.GroupBoxConvLog.Controls.Add(Me.PanelSuccess)
        Me.GroupBoxConvLog.Controls.Add(Me.OpenPDF)
        Me.GroupBoxConvLog.Controls.Add(Me.lblstatus)
        Me.GroupBoxConvLog.Controls.Add(Me.Label27)
        Me.GroupBoxConvLog.Controls.Add(Me.Label24)
        Me.GroupBoxConvLog.Location = New System.Drawing.Point(554, 74)
        Me.GroupBoxConvLog.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.GroupBoxConvLog.Name = "GroupBoxConvLog"
        Me.GroupBoxConvLog.Padding = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.GroupBoxConvLog.Size = New System.Drawing.Size(221, 429)
        Me.GroupBoxConvLog.TabIndex = 10
        Me.GroupBoxConvLog.TabStop = False
        Me.GroupBoxConvLog.Text = "Conversion Status"
        Me.GroupBoxConvLog.Visible = False
        '
        'ErrorFile
        '
        Me.ErrorFile.AutoSize = True
        Me.ErrorFile.ForeColor = System.Drawing.Color.Red
        Me.ErrorFile.Location = New System.Drawing.Point(8, 188)
        Me.ErrorFile.Name = "ErrorFile"
        Me.ErrorFile.Size = New System.Drawing.Size(174, 13)
        Me.ErrorFile.TabIndex = 12
        Me.ErrorFile.Text = "File with List of Unconverted Codes"
        Me.ErrorFile.Visible = False
        '
        'SucessFile
        '
        Me.SucessFile.AutoSize = True
        Me.SucessFile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SucessFile.Location = New System.Drawing.Point(8, 37)
        Me.SucessFile.Name = "SucessFile"
        Me.SucessFile.Size = New System.Drawing.Size(160, 13)
        Me.SucessFile.TabIndex = 7
        Me.SucessFile.Text = "File with List of Converted codes"
        Me.SucessFile.Visible = False
        '
        'PanelError
        '
        Me.PanelError.Controls.Add(Me.TxtBoxInvalidCode)
        Me.PanelError.Controls.Add(Me.Button18)
        Me.PanelError.Controls.Add(Me.Button16)
        Me.PanelError.Location = New System.Drawing.Point(5, 185)
        Me.PanelError.Name = "PanelError"
        Me.PanelError.Size = New System.Drawing.Size(213, 113)
        Me.PanelError.TabIndex = 11
        '
        'TxtBoxInvalidCode
        '
        Me.TxtBoxInvalidCode.ForeColor = System.Drawing.Color.Red
        Me.TxtBoxInvalidCode.Location = New System.Drawing.Point(3, 3)
        Me.TxtBoxInvalidCode.Multiline = True
        Me.TxtBoxInvalidCode.Name = "TxtBoxInvalidCode"
        Me.TxtBoxInvalidCode.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TxtBoxInvalidCode.Size = New System.Drawing.Size(203, 74)
        Me.TxtBoxInvalidCode.TabIndex = 2
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(131, 84)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(75, 23)
        Me.Button18.TabIndex = 7
        Me.Button18.Text = "Save to File"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(15, 83)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(105, 23)
        Me.Button16.TabIndex = 5
        Me.Button16.Text = "Copy to Clipboard"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'PanelSuccess
        '
        Me.PanelSuccess.Controls.Add(Me.Button15)
        Me.PanelSuccess.Controls.Add(Me.TxtBoxValidCodes)
        Me.PanelSuccess.Controls.Add(Me.Button17)
        Me.PanelSuccess.Location = New System.Drawing.Point(5, 37)
        Me.PanelSuccess.Name = "PanelSuccess"
        Me.PanelSuccess.Size = New System.Drawing.Size(213, 129)
        Me.PanelSuccess.TabIndex = 10
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(15, 94)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(103, 23)
        Me.Button15.TabIndex = 4
        Me.Button15.Text = "Copy to Clipboard"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'TxtBoxValidCodes
        '
        Me.TxtBoxValidCodes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtBoxValidCodes.Location = New System.Drawing.Point(8, 3)
        Me.TxtBoxValidCodes.Multiline = True
        Me.TxtBoxValidCodes.Name = "TxtBoxValidCodes"
        Me.TxtBoxValidCodes.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TxtBoxValidCodes.Size = New System.Drawing.Size(201, 85)
        Me.TxtBoxValidCodes.TabIndex = 0
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(128, 94)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(75, 23)
        Me.Button17.TabIndex = 6
        Me.Button17.Text = "Save to File"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'OpenPDF
        '
        Me.OpenPDF.Location = New System.Drawing.Point(38, 397)
        Me.OpenPDF.Name = "OpenPDF"
        Me.OpenPDF.Size = New System.Drawing.Size(142, 23)
        Me.OpenPDF.TabIndex = 9
        Me.OpenPDF.Text = "Open Output Folder"
        Me.OpenPDF.UseVisualStyleBackColor = True
        Me.OpenPDF.Visible = False
        '
        'lblstatus
        '
        Me.lblstatus.AutoSize = True
        Me.lblstatus.Location = New System.Drawing.Point(6, 301)
        Me.lblstatus.Name = "lblstatus"
        Me.lblstatus.Size = New System.Drawing.Size(45, 13)
        Me.lblstatus.TabIndex = 8
        Me.lblstatus.Text = "Label29"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(6, 169)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(93, 13)
        Me.Label27.TabIndex = 3
        Me.Label27.Text = "Unable to Convert"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(6, 17)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(118, 13)
        Me.Label24.TabIndex = 1
        Me.Label24.Text = "Converted Successfully"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "txt"
        Me.SaveFileDialog1.Filter = "Text Files|*.txt |All Files | *.*"
        '
        'LabelWarning
        '
        Me.LabelWarning.AutoSize = True
        Me.LabelWarning.BackColor = System.Drawing.Color.Yellow
        Me.LabelWarning.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWarning.ForeColor = System.Drawing.Color.Red
        Me.LabelWarning.Location = New System.Drawing.Point(556, 31)
        Me.LabelWarning.Name = "LabelWarning"
        Me.LabelWarning.Size = New System.Drawing.Size(217, 15)
        Me.LabelWarning.TabIndex = 11
        Me.LabelWarning.Text = "Not all items in the list were converted:"
        Me.LabelWarning.Visible = False
        '
        'LabelReason
        '
        Me.LabelReason.ForeColor = System.Drawing.Color.Black
        Me.LabelReason.Location = New System.Drawing.Point(457, 53)
        Me.LabelReason.Name = "LabelReason"
        Me.LabelReason.Size = New System.Drawing.Size(318, 18)
        Me.LabelReason.TabIndex = 12
        Me.LabelReason.Text = "Label32"
        Me.LabelReason.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelReason.Visible = False
        '
        'ActivateFullLicenseToolStripMenuItem
        '
        Me.ActivateFullLicenseToolStripMenuItem.Name = "ActivateFullLicenseToolStripMenuItem"
        Me.ActivateFullLicenseToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.ActivateFullLicenseToolStripMenuItem.Text = "Activate Full License"
        Me.ActivateFullLicenseToolStripMenuItem.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(791, 536)
        Me.Controls.Add(Me.LabelReason)
        Me.Controls.Add(Me.LabelWarning)
        Me.Controls.Add(Me.GroupBoxConvLog)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.TabInput)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.TabOutput)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximumSize = New System.Drawing.Size(799, 570)
        Me.MinimumSize = New System.Drawing.Size(565, 570)
        Me.Name = "Form1"
        Me.Text = "Barcode Generator"
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabOutput.ResumeLayout(False)
        Me.TabInput.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBoxConvLog.ResumeLayout(False)
        Me.GroupBoxConvLog.PerformLayout()
        Me.PanelError.ResumeLayout(False)
        Me.PanelError.PerformLayout()
        Me.PanelSuccess.ResumeLayout(False)
        Me.PanelSuccess.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
