Option Strict On
Option Explicit On

Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.10.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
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
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BKU() As String
            Get
                Return CType(Me("BKU"),String)
            End Get
            Set
                Me("BKU") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property FontZ() As String
            Get
                Return CType(Me("FontZ"),String)
            End Get
            Set
                Me("FontZ") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property wqsoFontZ() As String
            Get
                Return CType(Me("wqsoFontZ"),String)
            End Get
            Set
                Me("wqsoFontZ") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property clsterFontZ() As String
            Get
                Return CType(Me("clsterFontZ"),String)
            End Get
            Set
                Me("clsterFontZ") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("SSB")>  _
        Public Property SMODE() As String
            Get
                Return CType(Me("SMODE"),String)
            End Get
            Set
                Me("SMODE") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("14200000")>  _
        Public Property SFRQS() As String
            Get
                Return CType(Me("SFRQS"),String)
            End Get
            Set
                Me("SFRQS") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("14200000")>  _
        Public Property SFRQS2() As String
            Get
                Return CType(Me("SFRQS2"),String)
            End Get
            Set
                Me("SFRQS2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property fueser() As String
            Get
                Return CType(Me("fueser"),String)
            End Get
            Set
                Me("fueser") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property fpass() As String
            Get
                Return CType(Me("fpass"),String)
            End Get
            Set
                Me("fpass") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property EmailOPS() As String
            Get
                Return CType(Me("EmailOPS"),String)
            End Get
            Set
                Me("EmailOPS") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Address1S() As String
            Get
                Return CType(Me("Address1S"),String)
            End Get
            Set
                Me("Address1S") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Address2S() As String
            Get
                Return CType(Me("Address2S"),String)
            End Get
            Set
                Me("Address2S") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Address3S() As String
            Get
                Return CType(Me("Address3S"),String)
            End Get
            Set
                Me("Address3S") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NameOPS() As String
            Get
                Return CType(Me("NameOPS"),String)
            End Get
            Set
                Me("NameOPS") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ClubS() As String
            Get
                Return CType(Me("ClubS"),String)
            End Get
            Set
                Me("ClubS") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property OperatorsS() As String
            Get
                Return CType(Me("OperatorsS"),String)
            End Get
            Set
                Me("OperatorsS") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property yCallsign() As String
            Get
                Return CType(Me("yCallsign"),String)
            End Get
            Set
                Me("yCallsign") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("N")>  _
        Public Property CheckautoS() As String
            Get
                Return CType(Me("CheckautoS"),String)
            End Get
            Set
                Me("CheckautoS") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C:\BKHAMLOG\Record\recorded.wav")>  _
        Public Property FileNamewav() As String
            Get
                Return CType(Me("FileNamewav"),String)
            End Get
            Set
                Me("FileNamewav") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FT8LINE() As String
            Get
                Return CType(Me("FT8LINE"),String)
            End Get
            Set
                Me("FT8LINE") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property lbl_StickerTextColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("lbl_StickerTextColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("lbl_StickerTextColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("White")>  _
        Public Property lbl_StickerBackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("lbl_StickerBackColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("lbl_StickerBackColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Tahoma, 7.8pt")>  _
        Public Property TitleFontDialog() As Global.System.Drawing.Font
            Get
                Return CType(Me("TitleFontDialog"),Global.System.Drawing.Font)
            End Get
            Set
                Me("TitleFontDialog") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property lbl_TitleTextColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("lbl_TitleTextColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("lbl_TitleTextColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("White")>  _
        Public Property lbl_TitleBackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("lbl_TitleBackColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("lbl_TitleBackColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Tahoma, 7.8pt")>  _
        Public Property StickerFontDialog() As Global.System.Drawing.Font
            Get
                Return CType(Me("StickerFontDialog"),Global.System.Drawing.Font)
            End Get
            Set
                Me("StickerFontDialog") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Tahoma, 9, Regular")>  _
        Public Property TBox_StickerFont() As String
            Get
                Return CType(Me("TBox_StickerFont"),String)
            End Get
            Set
                Me("TBox_StickerFont") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Tahoma, 9, Bold")>  _
        Public Property TBox_TitleFont() As String
            Get
                Return CType(Me("TBox_TitleFont"),String)
            End Get
            Set
                Me("TBox_TitleFont") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property lbl_BorderColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("lbl_BorderColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("lbl_BorderColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BKChoose() As String
            Get
                Return CType(Me("BKChoose"),String)
            End Get
            Set
                Me("BKChoose") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m6ssb() As String
            Get
                Return CType(Me("m6ssb"),String)
            End Get
            Set
                Me("m6ssb") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m10ssb() As String
            Get
                Return CType(Me("m10ssb"),String)
            End Get
            Set
                Me("m10ssb") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m12ssb() As String
            Get
                Return CType(Me("m12ssb"),String)
            End Get
            Set
                Me("m12ssb") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m15ssb() As String
            Get
                Return CType(Me("m15ssb"),String)
            End Get
            Set
                Me("m15ssb") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m17ssb() As String
            Get
                Return CType(Me("m17ssb"),String)
            End Get
            Set
                Me("m17ssb") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m20ssb() As String
            Get
                Return CType(Me("m20ssb"),String)
            End Get
            Set
                Me("m20ssb") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m40ssb() As String
            Get
                Return CType(Me("m40ssb"),String)
            End Get
            Set
                Me("m40ssb") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m80ssb() As String
            Get
                Return CType(Me("m80ssb"),String)
            End Get
            Set
                Me("m80ssb") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m160ssb() As String
            Get
                Return CType(Me("m160ssb"),String)
            End Get
            Set
                Me("m160ssb") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m6cw() As String
            Get
                Return CType(Me("m6cw"),String)
            End Get
            Set
                Me("m6cw") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m10cw() As String
            Get
                Return CType(Me("m10cw"),String)
            End Get
            Set
                Me("m10cw") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m12cw() As String
            Get
                Return CType(Me("m12cw"),String)
            End Get
            Set
                Me("m12cw") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m15cw() As String
            Get
                Return CType(Me("m15cw"),String)
            End Get
            Set
                Me("m15cw") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m17cw() As String
            Get
                Return CType(Me("m17cw"),String)
            End Get
            Set
                Me("m17cw") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m20cw() As String
            Get
                Return CType(Me("m20cw"),String)
            End Get
            Set
                Me("m20cw") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m40cw() As String
            Get
                Return CType(Me("m40cw"),String)
            End Get
            Set
                Me("m40cw") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m30cw() As String
            Get
                Return CType(Me("m30cw"),String)
            End Get
            Set
                Me("m30cw") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m80cw() As String
            Get
                Return CType(Me("m80cw"),String)
            End Get
            Set
                Me("m80cw") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m160cw() As String
            Get
                Return CType(Me("m160cw"),String)
            End Get
            Set
                Me("m160cw") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m6Data() As String
            Get
                Return CType(Me("m6Data"),String)
            End Get
            Set
                Me("m6Data") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m10Data() As String
            Get
                Return CType(Me("m10Data"),String)
            End Get
            Set
                Me("m10Data") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m12Data() As String
            Get
                Return CType(Me("m12Data"),String)
            End Get
            Set
                Me("m12Data") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m15Data() As String
            Get
                Return CType(Me("m15Data"),String)
            End Get
            Set
                Me("m15Data") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m17Data() As String
            Get
                Return CType(Me("m17Data"),String)
            End Get
            Set
                Me("m17Data") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m20Data() As String
            Get
                Return CType(Me("m20Data"),String)
            End Get
            Set
                Me("m20Data") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m40Data() As String
            Get
                Return CType(Me("m40Data"),String)
            End Get
            Set
                Me("m40Data") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m80Data() As String
            Get
                Return CType(Me("m80Data"),String)
            End Get
            Set
                Me("m80Data") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m160Data() As String
            Get
                Return CType(Me("m160Data"),String)
            End Get
            Set
                Me("m160Data") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m30Data() As String
            Get
                Return CType(Me("m30Data"),String)
            End Get
            Set
                Me("m30Data") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m10cwx() As String
            Get
                Return CType(Me("m10cwx"),String)
            End Get
            Set
                Me("m10cwx") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m10Datax() As String
            Get
                Return CType(Me("m10Datax"),String)
            End Get
            Set
                Me("m10Datax") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m10ssbx() As String
            Get
                Return CType(Me("m10ssbx"),String)
            End Get
            Set
                Me("m10ssbx") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m15cwx() As String
            Get
                Return CType(Me("m15cwx"),String)
            End Get
            Set
                Me("m15cwx") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m15Datax() As String
            Get
                Return CType(Me("m15Datax"),String)
            End Get
            Set
                Me("m15Datax") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m15ssbx() As String
            Get
                Return CType(Me("m15ssbx"),String)
            End Get
            Set
                Me("m15ssbx") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m20cwx() As String
            Get
                Return CType(Me("m20cwx"),String)
            End Get
            Set
                Me("m20cwx") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m20Datax() As String
            Get
                Return CType(Me("m20Datax"),String)
            End Get
            Set
                Me("m20Datax") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m20ssbx() As String
            Get
                Return CType(Me("m20ssbx"),String)
            End Get
            Set
                Me("m20ssbx") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m40cwx() As String
            Get
                Return CType(Me("m40cwx"),String)
            End Get
            Set
                Me("m40cwx") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m40Datax() As String
            Get
                Return CType(Me("m40Datax"),String)
            End Get
            Set
                Me("m40Datax") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m40ssbx() As String
            Get
                Return CType(Me("m40ssbx"),String)
            End Get
            Set
                Me("m40ssbx") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m80cwx() As String
            Get
                Return CType(Me("m80cwx"),String)
            End Get
            Set
                Me("m80cwx") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m80Datax() As String
            Get
                Return CType(Me("m80Datax"),String)
            End Get
            Set
                Me("m80Datax") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m80ssbx() As String
            Get
                Return CType(Me("m80ssbx"),String)
            End Get
            Set
                Me("m80ssbx") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m160cwx() As String
            Get
                Return CType(Me("m160cwx"),String)
            End Get
            Set
                Me("m160cwx") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m160Datax() As String
            Get
                Return CType(Me("m160Datax"),String)
            End Get
            Set
                Me("m160Datax") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m160ssbx() As String
            Get
                Return CType(Me("m160ssbx"),String)
            End Get
            Set
                Me("m160ssbx") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property DXALL1() As String
            Get
                Return CType(Me("DXALL1"),String)
            End Get
            Set
                Me("DXALL1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property DXALL2() As String
            Get
                Return CType(Me("DXALL2"),String)
            End Get
            Set
                Me("DXALL2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property DXALL3() As String
            Get
                Return CType(Me("DXALL3"),String)
            End Get
            Set
                Me("DXALL3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property DXALLDX1() As String
            Get
                Return CType(Me("DXALLDX1"),String)
            End Get
            Set
                Me("DXALLDX1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property DXALLDX2() As String
            Get
                Return CType(Me("DXALLDX2"),String)
            End Get
            Set
                Me("DXALLDX2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property DXALLDX3() As String
            Get
                Return CType(Me("DXALLDX3"),String)
            End Get
            Set
                Me("DXALLDX3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property readtext() As String
            Get
                Return CType(Me("readtext"),String)
            End Get
            Set
                Me("readtext") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m60cw() As String
            Get
                Return CType(Me("m60cw"),String)
            End Get
            Set
                Me("m60cw") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m60data() As String
            Get
                Return CType(Me("m60data"),String)
            End Get
            Set
                Me("m60data") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property m60ssb() As String
            Get
                Return CType(Me("m60ssb"),String)
            End Get
            Set
                Me("m60ssb") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property updatedtable() As String
            Get
                Return CType(Me("updatedtable"),String)
            End Get
            Set
                Me("updatedtable") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Teal")>  _
        Public Property nm() As String
            Get
                Return CType(Me("nm"),String)
            End Get
            Set
                Me("nm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("LawnGreen")>  _
        Public Property nb() As String
            Get
                Return CType(Me("nb"),String)
            End Get
            Set
                Me("nb") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("CornflowerBlue")>  _
        Public Property nbm() As String
            Get
                Return CType(Me("nbm"),String)
            End Get
            Set
                Me("nbm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Red")>  _
        Public Property nc() As String
            Get
                Return CType(Me("nc"),String)
            End Get
            Set
                Me("nc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("DarkMagenta")>  _
        Public Property mycallclster() As String
            Get
                Return CType(Me("mycallclster"),String)
            End Get
            Set
                Me("mycallclster") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Crimson")>  _
        Public Property DXWatchcls() As String
            Get
                Return CType(Me("DXWatchcls"),String)
            End Get
            Set
                Me("DXWatchcls") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("N")>  _
        Public Property NewinMode() As String
            Get
                Return CType(Me("NewinMode"),String)
            End Get
            Set
                Me("NewinMode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("N")>  _
        Public Property NewCountry() As String
            Get
                Return CType(Me("NewCountry"),String)
            End Get
            Set
                Me("NewCountry") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("N")>  _
        Public Property NewinBnad() As String
            Get
                Return CType(Me("NewinBnad"),String)
            End Get
            Set
                Me("NewinBnad") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("N")>  _
        Public Property NotWorkedQ() As String
            Get
                Return CType(Me("NotWorkedQ"),String)
            End Get
            Set
                Me("NotWorkedQ") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property updatedtable1() As String
            Get
                Return CType(Me("updatedtable1"),String)
            End Get
            Set
                Me("updatedtable1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property updatedtable2() As String
            Get
                Return CType(Me("updatedtable2"),String)
            End Get
            Set
                Me("updatedtable2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property updatedtable3() As String
            Get
                Return CType(Me("updatedtable3"),String)
            End Get
            Set
                Me("updatedtable3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("634")>  _
        Public Property FormworkDXcontestX() As String
            Get
                Return CType(Me("FormworkDXcontestX"),String)
            End Get
            Set
                Me("FormworkDXcontestX") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property FormworkDXcontestY() As String
            Get
                Return CType(Me("FormworkDXcontestY"),String)
            End Get
            Set
                Me("FormworkDXcontestY") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("625")>  _
        Public Property FormworkDXcontestWidth() As String
            Get
                Return CType(Me("FormworkDXcontestWidth"),String)
            End Get
            Set
                Me("FormworkDXcontestWidth") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("425")>  _
        Public Property FormworkDXcontestHeight() As String
            Get
                Return CType(Me("FormworkDXcontestHeight"),String)
            End Get
            Set
                Me("FormworkDXcontestHeight") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property FormDXcontestinfodxclasterX() As String
            Get
                Return CType(Me("FormDXcontestinfodxclasterX"),String)
            End Get
            Set
                Me("FormDXcontestinfodxclasterX") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property FormDXcontestinfodxclasterY() As String
            Get
                Return CType(Me("FormDXcontestinfodxclasterY"),String)
            End Get
            Set
                Me("FormDXcontestinfodxclasterY") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("559")>  _
        Public Property FormDXcontestinfodxclasterHeight() As String
            Get
                Return CType(Me("FormDXcontestinfodxclasterHeight"),String)
            End Get
            Set
                Me("FormDXcontestinfodxclasterHeight") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("363")>  _
        Public Property FormDXCONTESTQSOinfoX() As String
            Get
                Return CType(Me("FormDXCONTESTQSOinfoX"),String)
            End Get
            Set
                Me("FormDXCONTESTQSOinfoX") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property FormDXCONTESTQSOinfoY() As String
            Get
                Return CType(Me("FormDXCONTESTQSOinfoY"),String)
            End Get
            Set
                Me("FormDXCONTESTQSOinfoY") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("629")>  _
        Public Property QSOLASTX() As String
            Get
                Return CType(Me("QSOLASTX"),String)
            End Get
            Set
                Me("QSOLASTX") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("425")>  _
        Public Property QSOLASTY() As String
            Get
                Return CType(Me("QSOLASTY"),String)
            End Get
            Set
                Me("QSOLASTY") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("628")>  _
        Public Property QSOLASTWidth() As String
            Get
                Return CType(Me("QSOLASTWidth"),String)
            End Get
            Set
                Me("QSOLASTWidth") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("249")>  _
        Public Property QSOLASTHeight() As String
            Get
                Return CType(Me("QSOLASTHeight"),String)
            End Get
            Set
                Me("QSOLASTHeight") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("201")>  _
        Public Property bandainfoWidth() As String
            Get
                Return CType(Me("bandainfoWidth"),String)
            End Get
            Set
                Me("bandainfoWidth") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1125")>  _
        Public Property bandainfoX() As String
            Get
                Return CType(Me("bandainfoX"),String)
            End Get
            Set
                Me("bandainfoX") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("424")>  _
        Public Property bandainfoY() As String
            Get
                Return CType(Me("bandainfoY"),String)
            End Get
            Set
                Me("bandainfoY") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("225")>  _
        Public Property bandainfoHeight() As String
            Get
                Return CType(Me("bandainfoHeight"),String)
            End Get
            Set
                Me("bandainfoHeight") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("859")>  _
        Public Property cqzinfoX() As String
            Get
                Return CType(Me("cqzinfoX"),String)
            End Get
            Set
                Me("cqzinfoX") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("480")>  _
        Public Property cqzinfoY() As String
            Get
                Return CType(Me("cqzinfoY"),String)
            End Get
            Set
                Me("cqzinfoY") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("231")>  _
        Public Property cqzinfoWidth() As String
            Get
                Return CType(Me("cqzinfoWidth"),String)
            End Get
            Set
                Me("cqzinfoWidth") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("191")>  _
        Public Property cqzinfoHeight() As String
            Get
                Return CType(Me("cqzinfoHeight"),String)
            End Get
            Set
                Me("cqzinfoHeight") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ft8logadd() As String
            Get
                Return CType(Me("ft8logadd"),String)
            End Get
            Set
                Me("ft8logadd") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property updatedtableFT4() As String
            Get
                Return CType(Me("updatedtableFT4"),String)
            End Get
            Set
                Me("updatedtableFT4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ft8logadd1() As String
            Get
                Return CType(Me("ft8logadd1"),String)
            End Get
            Set
                Me("ft8logadd1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Y")>  _
        Public Property RIG1() As String
            Get
                Return CType(Me("RIG1"),String)
            End Get
            Set
                Me("RIG1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("N")>  _
        Public Property RIG2() As String
            Get
                Return CType(Me("RIG2"),String)
            End Get
            Set
                Me("RIG2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property ituzinfoX() As String
            Get
                Return CType(Me("ituzinfoX"),String)
            End Get
            Set
                Me("ituzinfoX") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("501")>  _
        Public Property ituzinfoY() As String
            Get
                Return CType(Me("ituzinfoY"),String)
            End Get
            Set
                Me("ituzinfoY") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("438")>  _
        Public Property ituzinfoWidth() As String
            Get
                Return CType(Me("ituzinfoWidth"),String)
            End Get
            Set
                Me("ituzinfoWidth") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("172")>  _
        Public Property ituzinfoHeight() As String
            Get
                Return CType(Me("ituzinfoHeight"),String)
            End Get
            Set
                Me("ituzinfoHeight") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("360")>  _
        Public Property mmapcinfoX() As String
            Get
                Return CType(Me("mmapcinfoX"),String)
            End Get
            Set
                Me("mmapcinfoX") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("375")>  _
        Public Property mmapcinfoY() As String
            Get
                Return CType(Me("mmapcinfoY"),String)
            End Get
            Set
                Me("mmapcinfoY") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("263")>  _
        Public Property mmapcinfoWidth() As String
            Get
                Return CType(Me("mmapcinfoWidth"),String)
            End Get
            Set
                Me("mmapcinfoWidth") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("N")>  _
        Public Property qrzrtutgf() As String
            Get
                Return CType(Me("qrzrtutgf"),String)
            End Get
            Set
                Me("qrzrtutgf") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("N")>  _
        Public Property HrdLogrtf() As String
            Get
                Return CType(Me("HrdLogrtf"),String)
            End Get
            Set
                Me("HrdLogrtf") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("N")>  _
        Public Property Eqslrtf() As String
            Get
                Return CType(Me("Eqslrtf"),String)
            End Get
            Set
                Me("Eqslrtf") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("N")>  _
        Public Property Clublogrtf() As String
            Get
                Return CType(Me("Clublogrtf"),String)
            End Get
            Set
                Me("Clublogrtf") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("N")>  _
        Public Property Hamqthrtf() As String
            Get
                Return CType(Me("Hamqthrtf"),String)
            End Get
            Set
                Me("Hamqthrtf") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("N")>  _
        Public Property socialhamsrtf() As String
            Get
                Return CType(Me("socialhamsrtf"),String)
            End Get
            Set
                Me("socialhamsrtf") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("N")>  _
        Public Property ftnetwork() As String
            Get
                Return CType(Me("ftnetwork"),String)
            End Get
            Set
                Me("ftnetwork") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property radnetwork() As String
            Get
                Return CType(Me("radnetwork"),String)
            End Get
            Set
                Me("radnetwork") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("361")>  _
        Public Property FormDXcontestinfodxclasterWidth() As String
            Get
                Return CType(Me("FormDXcontestinfodxclasterWidth"),String)
            End Get
            Set
                Me("FormDXcontestinfodxclasterWidth") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("234")>  _
        Public Property FormDXCONTESTQSOinfoWidth() As String
            Get
                Return CType(Me("FormDXCONTESTQSOinfoWidth"),String)
            End Get
            Set
                Me("FormDXCONTESTQSOinfoWidth") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("407")>  _
        Public Property FormDXCONTESTQSOinfoHeight() As String
            Get
                Return CType(Me("FormDXCONTESTQSOinfoHeight"),String)
            End Get
            Set
                Me("FormDXCONTESTQSOinfoHeight") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("191")>  _
        Public Property mmapcinfoHeight() As String
            Get
                Return CType(Me("mmapcinfoHeight"),String)
            End Get
            Set
                Me("mmapcinfoHeight") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("314")>  _
        Public Property QSOMultix() As String
            Get
                Return CType(Me("QSOMultix"),String)
            End Get
            Set
                Me("QSOMultix") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("543")>  _
        Public Property QSOMultiy() As String
            Get
                Return CType(Me("QSOMultiy"),String)
            End Get
            Set
                Me("QSOMultiy") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("272")>  _
        Public Property QSOMultiWidth() As String
            Get
                Return CType(Me("QSOMultiWidth"),String)
            End Get
            Set
                Me("QSOMultiWidth") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("131")>  _
        Public Property QSOMultiHeight() As String
            Get
                Return CType(Me("QSOMultiHeight"),String)
            End Get
            Set
                Me("QSOMultiHeight") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.google.com")>  _
        Public Property InternetCheckUrl() As String
            Get
                Return CType(Me("InternetCheckUrl"),String)
            End Get
            Set
                Me("InternetCheckUrl") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://xmldata.qrz.com/xml/current/")>  _
        Public Property QrzXmlUrl() As String
            Get
                Return CType(Me("QrzXmlUrl"),String)
            End Get
            Set
                Me("QrzXmlUrl") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://ssl.qrzcq.com/xml")>  _
        Public Property QrzcqUrl() As String
            Get
                Return CType(Me("QrzcqUrl"),String)
            End Get
            Set
                Me("QrzcqUrl") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.hamqth.com/")>  _
        Public Property HamqthUrl() As String
            Get
                Return CType(Me("HamqthUrl"),String)
            End Get
            Set
                Me("HamqthUrl") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://logbook.qrz.com/api")>  _
        Public Property QrzLogbookUrl() As String
            Get
                Return CType(Me("QrzLogbookUrl"),String)
            End Get
            Set
                Me("QrzLogbookUrl") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://robot.hrdLog.net/newentry.aspx")>  _
        Public Property HrdlogUrl() As String
            Get
                Return CType(Me("HrdlogUrl"),String)
            End Get
            Set
                Me("HrdlogUrl") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://clublog.org/realtime.php")>  _
        Public Property ClublogUrl() As String
            Get
                Return CType(Me("ClublogUrl"),String)
            End Get
            Set
                Me("ClublogUrl") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.eqsl.cc/qslcard/")>  _
        Public Property EqslUrl() As String
            Get
                Return CType(Me("EqslUrl"),String)
            End Get
            Set
                Me("EqslUrl") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.socialhams.net/m/logbook/adif/realtime")>  _
        Public Property SocialhamsUrl() As String
            Get
                Return CType(Me("SocialhamsUrl"),String)
            End Get
            Set
                Me("SocialhamsUrl") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://lotw.arrl.org/lotwuser/lotwreport.adi")>  _
        Public Property LotwUrl() As String
            Get
                Return CType(Me("LotwUrl"),String)
            End Get
            Set
                Me("LotwUrl") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://updates.example/autoUpdater/")>  _
        Public Property UpdateUrl() As String
            Get
                Return CType(Me("UpdateUrl"),String)
            End Get
            Set
                Me("UpdateUrl") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("mail.support.example")>  _
        Public Property ErrorSmtpHost() As String
            Get
                Return CType(Me("ErrorSmtpHost"),String)
            End Get
            Set
                Me("ErrorSmtpHost") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("mail.example")>  _
        Public Property SpcSmtpHost() As String
            Get
                Return CType(Me("SpcSmtpHost"),String)
            End Get
            Set
                Me("SpcSmtpHost") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("mail.contact.example")>  _
        Public Property OqrsSmtpHost() As String
            Get
                Return CType(Me("OqrsSmtpHost"),String)
            End Get
            Set
                Me("OqrsSmtpHost") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("dxcluster.example")>  _
        Public Property ClusterHost() As String
            Get
                Return CType(Me("ClusterHost"),String)
            End Get
            Set
                Me("ClusterHost") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Server=mysql.example;Database=your_database;Uid=your_user;Pwd=your_password")>  _
        Public Property OqrsMySql() As String
            Get
                Return CType(Me("OqrsMySql"),String)
            End Get
            Set
                Me("OqrsMySql") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("YOUR_SMTP_PASSWORD")>  _
        Public Property ErrorSmtpPassword() As String
            Get
                Return CType(Me("ErrorSmtpPassword"),String)
            End Get
            Set
                Me("ErrorSmtpPassword") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("YOUR_SMTP_PASSWORD")>  _
        Public Property SpcSmtpPassword() As String
            Get
                Return CType(Me("SpcSmtpPassword"),String)
            End Get
            Set
                Me("SpcSmtpPassword") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("your_password")>  _
        Public Property OqrsSmtpPassword() As String
            Get
                Return CType(Me("OqrsSmtpPassword"),String)
            End Get
            Set
                Me("OqrsSmtpPassword") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1.52")>  _
        Public ReadOnly Property VERSION() As String
            Get
                Return CType(Me("VERSION"),String)
            End Get
        End Property
    End Class
End Namespace
