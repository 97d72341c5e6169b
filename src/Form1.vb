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

    ''' <summary>
    ''' These are Public, so any code holding a reference to the form can read or overwrite them.
    ''' All other fields in this class are Private.
    ''' </summary>
    Public VERSION As String
    Public REGISTERED As String
    Private Key_1 As String
    Private Key_2 As String
    Private Key_3 As String
    ''' <summary>
    ''' A RegistryKey wraps an open operating-system handle, so the code that opens this key should
    ''' close or dispose it once it has finished reading or writing settings.
    ''' </summary>
    Private m_ConfigSection As RegistryKey
    ''' <summary>
    ''' A two-dimensional array that stays Nothing until it is assigned. Indexing it before then
    ''' throws NullReferenceException.
    ''' </summary>
    Dim bcode_encoding(,) As String
    ''' <summary>
    ''' Dim at class level declares a Private field, so this and the following Dim fields are as
    ''' hidden as the Private ones above. LAST_OUTPUT_FILE is Nothing until it is set.
    ''' </summary>
    Dim LAST_OUTPUT_FILE As String
    ''' <summary>
    ''' Both widths are 0 until assigned, so any code that reads them earlier gets zero.
    ''' </summary>
    Dim ORIG_WIDTH As Integer
    Dim EXPANDED_WIDTH As Integer

    'Defaults
    Dim DFLT_ComboBoxConvertTo As String
    ''' <summary>
    ''' Each DFLT_ field carries the name of the control it matches, with the type of that control's
    ''' value. Text and combo boxes use String, check boxes use Boolean. Adding or renaming a
    ''' control means keeping its DFLT_ field in step.
    ''' </summary>
    Dim DFLT_TxtOutputFolder As String
    Dim DFLT_TxtScale As String
    ''' <summary>
    ''' Colour defaults are kept as Color, unlike the String defaults of the other text boxes, even
    ''' though Txtbarcodeclr, Txtfontclr, Txtbgcolor and Txtborderclr are TextBoxes.
    ''' </summary>
    Dim DFLT_Txtbarcodeclr As Color
    Dim DFLT_ChkBoxShowText As Boolean
    Dim DFLT_CheckBoxShowBorder As Boolean
    Dim DFLT_ChkBoxIncludechk As Boolean
    Dim DFLT_TxtTopMargin As String
    Dim DFLT_TxtBottomMargin As String
    Dim DFLT_TxtLeftMargin As String
    Dim DFLT_TxtRightMargin As String

    ''' <summary>
    ''' Numeric settings such as font size and top offset are kept as String, the same type as the
    ''' Text of their boxes. They hold whatever text was stored, not a checked number.
    ''' </summary>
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

    Dim DFLT_ChkBoxMultiCodesPerRow As Boolean

    Dim DFLT_TxtTopSpacingBcode As String
    Dim DFLT_TxtLeftSpacingBcode As String

    ''' <summary>
    ''' Both arrays are Nothing until assigned. Arrays are reference types, so assigning one from
    ''' another array shares the same bytes and does not copy them.
    ''' </summary>
    Private key() As Byte
    Private iv() As Byte

End Class
