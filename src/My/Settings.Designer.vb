Option Strict On
Option Explicit On


Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
                   If Not addedHandler Then
                        SyncLock addedHandlerLockObject
                            If Not addedHandler Then
                                AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                                addedHandler = True
                            End If
                        End SyncLock
                    End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Code 39")>  _
        Public Property ComboBoxConvertTo() As String
            Get
                Return CType(Me("ComboBoxConvertTo"),String)
            End Get
            Set
                Me("ComboBoxConvertTo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C:\")>  _
        Public Property TxtOutputFolder() As String
            Get
                Return CType(Me("TxtOutputFolder"),String)
            End Get
            Set(ByVal value As String)
                Me("TxtOutputFolder") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("100")>  _
        Public Property TxtScale() As String
            Get
                Return CType(Me("TxtScale"),String)
            End Get
            Set(ByVal value As String)
                Me("TxtScale") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property Txtbarcodeclr() As Global.System.Drawing.Color
            Get
                Return CType(Me("Txtbarcodeclr"),Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("Txtbarcodeclr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ChkBoxShowText() As Boolean
            Get
                Return CType(Me("ChkBoxShowText"),Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ChkBoxShowText") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CheckBoxShowBorder() As Boolean
            Get
                Return CType(Me("CheckBoxShowBorder"),Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CheckBoxShowBorder") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ChkBoxIncludechk() As Boolean
            Get
                Return CType(Me("ChkBoxIncludechk"),Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ChkBoxIncludechk") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.1""")>  _
        Public Property TxtTopMargin() As String
            Get
                Return CType(Me("TxtTopMargin"),String)
            End Get
            Set(ByVal value As String)
                Me("TxtTopMargin") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.1""")>  _
        Public Property TxtBottomMargin() As String
            Get
                Return CType(Me("TxtBottomMargin"),String)
            End Get
            Set(ByVal value As String)
                Me("TxtBottomMargin") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.1""")>  _
        Public Property TxtLeftMargin() As String
            Get
                Return CType(Me("TxtLeftMargin"),String)
            End Get
            Set(ByVal value As String)
                Me("TxtLeftMargin") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.1""")>  _
        Public Property TxtRightMargin() As String
            Get
                Return CType(Me("TxtRightMargin"),String)
            End Get
            Set(ByVal value As String)
                Me("TxtRightMargin") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property TxtFontSize() As String
            Get
                Return CType(Me("TxtFontSize"),String)
            End Get
            Set(ByVal value As String)
                Me("TxtFontSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property Txtfontclr() As Global.System.Drawing.Color
            Get
                Return CType(Me("Txtfontclr"),Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("Txtfontclr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Helvetica")>  _
        Public Property CmbFontStyle() As String
            Get
                Return CType(Me("CmbFontStyle"),String)
            End Get
            Set(ByVal value As String)
                Me("CmbFontStyle") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0 pt")>  _
        Public Property TxtFntTopOfset() As String
            Get
                Return CType(Me("TxtFntTopOfset"),String)
            End Get
            Set(ByVal value As String)
                Me("TxtFntTopOfset") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Justify")>  _
        Public Property CmbTxtAlign() As String
            Get
                Return CType(Me("CmbTxtAlign"),String)
            End Get
            Set(ByVal value As String)
                Me("CmbTxtAlign") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ChkBoxInclChkDiginText() As Boolean
            Get
                Return CType(Me("ChkBoxInclChkDiginText"),Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ChkBoxInclChkDiginText") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Txtbgcolor() As Global.System.Drawing.Color
            Get
                Return CType(Me("Txtbgcolor"),Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("Txtbgcolor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1 pt")>  _
        Public Property TxtBorderWidth() As String
            Get
                Return CType(Me("TxtBorderWidth"),String)
            End Get
            Set(ByVal value As String)
                Me("TxtBorderWidth") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property Txtborderclr() As Global.System.Drawing.Color
            Get
                Return CType(Me("Txtborderclr"),Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("Txtborderclr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.1""")>  _
        Public Property TxtLeftPad() As String
            Get
                Return CType(Me("TxtLeftPad"),String)
            End Get
            Set(ByVal value As String)
                Me("TxtLeftPad") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.1""")>  _
        Public Property TxtRightPad() As String
            Get
                Return CType(Me("TxtRightPad"),String)
            End Get
            Set(ByVal value As String)
                Me("TxtRightPad") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0""")>  _
        Public Property TxtTopPad() As String
            Get
                Return CType(Me("TxtTopPad"),String)
            End Get
            Set(ByVal value As String)
                Me("TxtTopPad") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0""")>  _
        Public Property TxtBtmPad() As String
            Get
                Return CType(Me("TxtBtmPad"),String)
            End Get
            Set(ByVal value As String)
                Me("TxtBtmPad") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ChkBoxMultiCodesPerRow() As Boolean
            Get
                Return CType(Me("ChkBoxMultiCodesPerRow"),Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ChkBoxMultiCodesPerRow") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.1 """)>  _
        Public Property TxtTopSpacingBcode() As String
            Get
                Return CType(Me("TxtTopSpacingBcode"),String)
            End Get
            Set(ByVal value As String)
                Me("TxtTopSpacingBcode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.1 """)>  _
        Public Property TxtLeftSpacingBcode() As String
            Get
                Return CType(Me("TxtLeftSpacingBcode"),String)
            End Get
            Set(ByVal value As String)
                Me("TxtLeftSpacingBcode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TxtLength() As String
            Get
                Return CType(Me("TxtLength"),String)
            End Get
            Set(ByVal value As String)
                Me("TxtLength") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TxtWidth() As String
            Get
                Return CType(Me("TxtWidth"),String)
            End Get
            Set(ByVal value As String)
                Me("TxtWidth") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.Barcode_Generator.My.MySettings
            Get
                Return Global.Barcode_Generator.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
