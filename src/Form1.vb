' Holds the main barcode form's state: its controls, saved default settings, a table of supported
' barcode types and a pair of AES helpers. The constructor runs InitializeComponent first. It then
' takes the narrow and wide form widths from the designer's size limits, records the assembly
' version, fills Key_1 and Key_2 with new GUID strings and fixes the cipher key and IV. Encrypt
' and Decrypt both read the key and iv arrays set in New, so any constructed instance can
' round-trip a string. bcode_encoding is a fixed table, indexed by row for the barcode type and by
' column for its attribute.
Imports System.Net.Mail
Imports System.Runtime.InteropServices
Imports System.Drawing
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports System.Text.RegularExpressions.Regex
Imports System.Timers
Imports System.Security.Cryptography
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring these fields WithEvents lets any method with a Handles clause on a field receive
    ''' that control's events, and the handler follows the field if it is reassigned.
    ''' </summary>
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetToDefaultToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TxtFntTopOfset As System.Windows.Forms.TextBox
    Friend WithEvents TxtFontSize As System.Windows.Forms.TextBox
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents Txtbarcodeclr As System.Windows.Forms.TextBox
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Txtbgcolor As System.Windows.Forms.TextBox
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Txtfontclr As System.Windows.Forms.TextBox
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Txtborderclr As System.Windows.Forms.TextBox
    Friend WithEvents TxtBorderWidth As System.Windows.Forms.TextBox
    Friend WithEvents TxtRightPad As System.Windows.Forms.TextBox
    Friend WithEvents TxtLeftPad As System.Windows.Forms.TextBox
    Friend WithEvents TxtBtmPad As System.Windows.Forms.TextBox
    Friend WithEvents TxtTopPad As System.Windows.Forms.TextBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TxtFileToConvert As System.Windows.Forms.TextBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBoxConvLog As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TxtBoxValidCodes As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TxtBoxInvalidCode As System.Windows.Forms.TextBox
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents lblstatus As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TxtOutputFile As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenPDF As System.Windows.Forms.Button
    Friend WithEvents LabelWarning As System.Windows.Forms.Label
    Friend WithEvents LabelReason As System.Windows.Forms.Label
    Friend WithEvents PanelSuccess As System.Windows.Forms.Panel
    Friend WithEvents PanelError As System.Windows.Forms.Panel
    Friend WithEvents ErrorFile As System.Windows.Forms.Label
    Friend WithEvents SucessFile As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutBarcodeGeneratorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutBarcodeGeneratorToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ActivateFullLicenseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Public VERSION As String
    Public REGISTERED As String
    Private Key_1 As String
    Private Key_2 As String
    ''' <summary>
    ''' New sets Key_1 and Key_2 but leaves Key_3 as Nothing.
    ''' </summary>
    Private Key_3 As String
    Private m_ConfigSection As RegistryKey
    ''' <summary>
    ''' A rectangular array, so an entry is read as bcode_encoding(row, column), and GetLength(0)
    ''' gives the number of types. New fills it with 36 rows of 8 columns.
    ''' </summary>
    Dim bcode_encoding(,) As String
    ''' <summary>
    ''' Dim at class level declares a Private field, so this and the following Dim fields are as
    ''' hidden as the Private ones above. LAST_OUTPUT_FOLDER is Nothing until it is set.
    ''' </summary>
    Dim LAST_OUTPUT_FOLDER As String
    ''' <summary>
    ''' Both widths are set once in New, from MinimumSize.Width and MaximumSize.Width after
    ''' InitializeComponent has applied the designer's sizes.
    ''' </summary>
    Dim ORIG_WIDTH As Integer
    Dim EXPANDED_WIDTH As Integer

    'Defaults
    Dim DFLT_ComboBoxConvertTo As String
    ''' <summary>
    ''' Each DFLT_ name repeats a control name with the prefix added. Numeric settings such as
    ''' margins, scale and padding are kept as String, the same type as a TextBox's Text, so they
    ''' stay exactly as typed.
    ''' </summary>
    Dim DFLT_TxtOutputFolder As String
    Dim DFLT_TxtScale As String
    ''' <summary>
    ''' The colour defaults are Color values rather than strings, even though the controls whose
    ''' names they carry are TextBoxes.
    ''' </summary>
    Dim DFLT_Txtbarcodeclr As Color
    Dim DFLT_ChkBoxShowText As Boolean
    Dim DFLT_CheckBoxShowBorder As Boolean
    Dim DFLT_ChkBoxIncludechk As Boolean
    Dim DFLT_TxtTopMargin As String
    Dim DFLT_TxtBottomMargin As String
    Dim DFLT_TxtLeftMargin As String
    Dim DFLT_TxtRightMargin As String

    Dim DFLT_TxtFontSize As String
    Dim DFLT_Txtfontclr As Color
    Dim DFLT_CmbFontStyle As String
    Dim DFLT_TxtFntTopOfset As String
    Dim DFLT_CmbTxtAlign As String
    Dim DFLT_ChkBoxInclChkDiginText As Boolean

    Dim DFLT_Txtbgcolor As Color

    Dim DFLT_TxtBorderWidth As String
    Dim DFLT_Txtborderclr As Color

    Dim DFLT_TxtLeftPad As String
    Dim DFLT_TxtRightPad As String
    Dim DFLT_TxtTopPad As String
    Dim DFLT_TxtBtmPad As String

    ''' <summary>
    ''' The only Boolean defaults are this one and the four checkbox flags above; every other
    ''' non-colour default is a String.
    ''' </summary>
    Dim DFLT_ChkBoxMultiCodesPerRow As Boolean

    Dim DFLT_TxtTopSpacingBcode As String
    Dim DFLT_TxtLeftSpacingBcode As String

    ''' <summary>
    ''' Set in New, before any instance method can run, so Encrypt and Decrypt always see a non-null
    ''' key and IV.
    ''' </summary>
    Private key() As Byte
    Private iv() As Byte


    ''' <summary>
    ''' InitializeComponent must come first, because the two widths below are read from the size
    ''' limits that it applies; read any earlier, they would hold the form's default sizes.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' The narrow form hides the conversion log; the wide one shows GroupBoxConvLog.
        ORIG_WIDTH = Me.MinimumSize.Width
        ' If the designer left MaximumSize at Size.Empty, this width is 0.
        EXPANDED_WIDTH = Me.MaximumSize.Width
        ' Version.ToString gives every part the assembly defines, dot-separated, such as 1.0.0.0.
        VERSION = My.Application.Info.Version.ToString
        ' The vendor's licence keys are not part of this source. Each start gets fresh random
        ' keys instead, so no activation code or saved setting can match them.
        Key_1 = Guid.NewGuid.ToString
        ' Guid.ToString uses the "D" format: 36 characters, 32 hex digits in five hyphen-separated
        ' groups, different on every run.
        Key_2 = Guid.NewGuid.ToString
        ' The trial date in the registry is encrypted with these, so they stay the same between
        ' starts.
        key = New Byte() {83, 17, 201, 94, 12, 230, 71, 158, 39, 184, 5, 122, 247, 66, 140, 29}
        ' Both arrays are 16 bytes, so Rijndael runs as AES-128 with its default 128-bit block and
        ' the IV fills exactly one block. Changing either array means ciphertext produced with the
        ' old values can no longer be decrypted.
        iv = New Byte() {112, 3, 219, 46, 175, 88, 250, 21, 133, 60, 9, 197, 74, 238, 101, 52}
        ' Columns: 0 name shown, 1 width and 2 height in points at 100%, 3 and 4 unused,
        ' 5 encoder in barcode.ps, 6 what the type accepts, 7 base options.
        bcode_encoding = New String(,) { _
            {"Australia Post", "171", "13", "", "", "auspost", "Format code, 8-digit DPID, then up to 8 A-Z or 0-9", ""}, _
            {"Aztec Code", "38", "38", "", "", "azteccode", "Any text", ""}, _
            {"Codabar", "111", "72", "", "", "rationalizedCodabar", "Start and end with A-D; digits and - $ : / . + between", ""}, _
            {"Code 11", "87", "72", "", "", "code11", "Only digits 0-9 and the dash -", ""}, _
            {"Code 25", "117", "72", "", "", "code2of5", "Only digits 0-9", ""}, _
            {"Code 39", "143", "72", "", "", "code39", "Only A-Z, 0-9, space and - . $ / + %", ""}, _
            {"Code 93", "82", "72", "", "", "code93", "Only A-Z, 0-9, space and - . $ / + %", ""}, _
            {"Code 128", "101", "72", "", "", "code128", "Only ASCII characters", ""}, _
            {"Data Matrix 10x10", "20", "20", "", "", "datamatrix", "Up to 6 digits or 3 characters", "rows=10 columns=10"}, _
            {"Data Matrix 12x12", "24", "24", "", "", "datamatrix", "Up to 10 digits or 6 characters", "rows=12 columns=12"}, _
            {"Data Matrix 14x14", "28", "28", "", "", "datamatrix", "Up to 16 digits or 10 characters", "rows=14 columns=14"}, _
            {"Data Matrix 16x16", "32", "32", "", "", "datamatrix", "Up to 24 digits or 16 characters", "rows=16 columns=16"}, _
            {"Data Matrix 8x18", "36", "16", "", "", "datamatrix", "Up to 10 digits or 6 characters", "rows=8 columns=18 format=rectangle"}, _
            {"Data Matrix 8x32", "64", "16", "", "", "datamatrix", "Up to 20 digits or 13 characters", "rows=8 columns=32 format=rectangle"}, _
            {"EAN-13", "95", "72", "", "", "ean13", "12 digits, or 13 with a correct check digit", ""}, _
            {"EAN-8", "67", "72", "", "", "ean8", "7 digits, or 8 with a correct check digit", ""}, _
            {"EAN-2", "20", "50", "", "", "ean2", "Exactly 2 digits", ""}, _
            {"EAN-5", "47", "50", "", "", "ean5", "Exactly 5 digits", ""}, _
            {"RSS-14", "95", "33", "", "", "rss14", "(01) and 13 digits, or 14 with a correct check digit", ""}, _
            {"RSS Limited", "73", "10", "", "", "rsslimited", "(01) and 13 digits that start with 0 or 1", ""}, _
            {"RSS Expanded", "132", "34", "", "", "rssexpanded", "GS1 identifiers in brackets, each with its data", ""}, _
            {"Interleaved 2 of 5", "135", "72", "", "", "interleaved2of5", "Only digits 0-9", ""}, _
            {"ISBN", "154", "72", "", "", "isbn", "A hyphenated ISBN that starts with 978 or 979", ""}, _
            {"Japan Post", "220", "13", "", "", "japanpost", "Only digits, A-Z and the dash -", ""}, _
            {"KIX", "144", "13", "", "", "kix", "Only digits and A-Z", ""}, _
            {"MaxiCode", "75", "72", "", "", "maxicode", "Up to 93 characters of text", ""}, _
            {"MSI", "67", "72", "", "", "msi", "Only digits 0-9", ""}, _
            {"USPS OneCode", "214", "11", "", "", "onecode", "20-digit tracking code, then 0, 5, 9 or 11 digits", ""}, _
            {"PDF417", "120", "24", "", "", "pdf417", "Any text", ""}, _
            {"Pharmacode", "91", "23", "", "", "pharmacode", "A number from 3 to 131070", ""}, _
            {"Plessey", "245", "72", "", "", "plessey", "Only digits 0-9 and A-F", ""}, _
            {"POSTNET", "104", "9", "", "", "postnet", "Exactly 5, 9 or 11 digits", ""}, _
            {"QR Code", "42", "42", "", "", "qrcode", "Any text", ""}, _
            {"Royal Mail", "124", "13", "", "", "royalmail", "Only digits and A-Z", ""}, _
            {"UPC-A", "95", "72", "", "", "upca", "11 digits, or 12 with a correct check digit", ""}, _
            {"UPC-E", "51", "72", "", "", "upce", "7 digits that start with 0 or 1, or 8 with check digit", ""}}
    End Sub

    ''' <summary>
    ''' Turns the text into UTF-8 and encrypts it with RijndaelManaged's defaults, CBC mode and
    ''' PKCS7 padding, so the output is always a whole number of 16-byte blocks. An n-byte input
    ''' gives (n \ 16 + 1) * 16 bytes. For example, "abc" (3 bytes) gives 16 bytes, a 16-byte text
    ''' gives 32, and an empty string still gives one 16-byte block of padding. Passing Nothing
    ''' makes Encoding.GetBytes throw ArgumentNullException.
    ''' </summary>
    Public Function Encrypt(ByVal plain_text As String) As Byte()
        Dim data() As Byte = System.Text.Encoding.UTF8.GetBytes(plain_text)
        Return New RijndaelManaged().CreateEncryptor(key, iv).TransformFinalBlock(data, 0, data.Length)
    End Function

    ''' <summary>
    ''' Undoes Encrypt with the same key and IV, so Decrypt(Encrypt(s)) returns s for any non-null
    ''' s. The input must be a whole number of 16-byte blocks that ends in valid PKCS7 padding. If
    ''' it is not, TransformFinalBlock throws CryptographicException. Passing Nothing fails when
    ''' cipher_bytes.Length is read.
    ''' </summary>
    Public Function Decrypt(ByVal cipher_bytes() As Byte) As String
        Dim data() As Byte = New RijndaelManaged().CreateDecryptor(key, iv).TransformFinalBlock(cipher_bytes, 0, cipher_bytes.Length)
        ' The decrypted bytes are read back as UTF-8, matching how Encrypt encoded them, so text
        ' outside ASCII survives the round trip.
        Return System.Text.Encoding.UTF8.GetString(data)
    End Function

End Class
