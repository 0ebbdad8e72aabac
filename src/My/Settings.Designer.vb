Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "17.8.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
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
         Global.System.Configuration.DefaultSettingValueAttribute("250, 250")>  _
        Public Property FrmMain_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("FrmMain_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("FrmMain_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("900, 700")>  _
        Public Property FrmMain_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("FrmMain_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("FrmMain_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property FrmMain_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("FrmMain_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("FrmMain_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property App_Language() As Integer
            Get
                Return CType(Me("App_Language"),Integer)
            End Get
            Set
                Me("App_Language") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property CallSettingUpgrade() As Boolean
            Get
                Return CType(Me("CallSettingUpgrade"),Boolean)
            End Get
            Set
                Me("CallSettingUpgrade") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property App_Start() As Integer
            Get
                Return CType(Me("App_Start"),Integer)
            End Get
            Set
                Me("App_Start") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property App_ResetSettings() As Boolean
            Get
                Return CType(Me("App_ResetSettings"),Boolean)
            End Get
            Set
                Me("App_ResetSettings") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property App_PrinterName() As String
            Get
                Return CType(Me("App_PrinterName"),String)
            End Get
            Set
                Me("App_PrinterName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property App_PrinterCopys() As Short
            Get
                Return CType(Me("App_PrinterCopys"),Short)
            End Get
            Set
                Me("App_PrinterCopys") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property DB_Host() As String
            Get
                Return CType(Me("DB_Host"),String)
            End Get
            Set
                Me("DB_Host") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property DB_Port() As Integer
            Get
                Return CType(Me("DB_Port"),Integer)
            End Get
            Set
                Me("DB_Port") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property DB_Timeout() As Decimal
            Get
                Return CType(Me("DB_Timeout"),Decimal)
            End Get
            Set
                Me("DB_Timeout") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property DB_UserName() As String
            Get
                Return CType(Me("DB_UserName"),String)
            End Get
            Set
                Me("DB_UserName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property DB_Password() As String
            Get
                Return CType(Me("DB_Password"),String)
            End Get
            Set
                Me("DB_Password") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property DB_DatabaseName() As String
            Get
                Return CType(Me("DB_DatabaseName"),String)
            End Get
            Set
                Me("DB_DatabaseName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("03/19/1960 00:30:00")>  _
        Public Property DB_LastUpdate() As Date
            Get
                Return CType(Me("DB_LastUpdate"),Date)
            End Get
            Set
                Me("DB_LastUpdate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("SkyBlue")>  _
        Public Property DayTypColor00() As Global.System.Drawing.Color
            Get
                Return CType(Me("DayTypColor00"),Global.System.Drawing.Color)
            End Get
            Set
                Me("DayTypColor00") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Tan")>  _
        Public Property DayTypColor01() As Global.System.Drawing.Color
            Get
                Return CType(Me("DayTypColor01"),Global.System.Drawing.Color)
            End Get
            Set
                Me("DayTypColor01") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("BurlyWood")>  _
        Public Property DayTypColor02() As Global.System.Drawing.Color
            Get
                Return CType(Me("DayTypColor02"),Global.System.Drawing.Color)
            End Get
            Set
                Me("DayTypColor02") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("LightBlue")>  _
        Public Property DayTypColor03() As Global.System.Drawing.Color
            Get
                Return CType(Me("DayTypColor03"),Global.System.Drawing.Color)
            End Get
            Set
                Me("DayTypColor03") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Window")>  _
        Public Property DayTypColor04() As Global.System.Drawing.Color
            Get
                Return CType(Me("DayTypColor04"),Global.System.Drawing.Color)
            End Get
            Set
                Me("DayTypColor04") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("GreenYellow")>  _
        Public Property DayTypColor05() As Global.System.Drawing.Color
            Get
                Return CType(Me("DayTypColor05"),Global.System.Drawing.Color)
            End Get
            Set
                Me("DayTypColor05") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("LawnGreen")>  _
        Public Property DayTypColor06() As Global.System.Drawing.Color
            Get
                Return CType(Me("DayTypColor06"),Global.System.Drawing.Color)
            End Get
            Set
                Me("DayTypColor06") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("LightGreen")>  _
        Public Property DayTypColor07() As Global.System.Drawing.Color
            Get
                Return CType(Me("DayTypColor07"),Global.System.Drawing.Color)
            End Get
            Set
                Me("DayTypColor07") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("OrangeRed")>  _
        Public Property DayTypColor08() As Global.System.Drawing.Color
            Get
                Return CType(Me("DayTypColor08"),Global.System.Drawing.Color)
            End Get
            Set
                Me("DayTypColor08") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("CornflowerBlue")>  _
        Public Property DayTypColor09() As Global.System.Drawing.Color
            Get
                Return CType(Me("DayTypColor09"),Global.System.Drawing.Color)
            End Get
            Set
                Me("DayTypColor09") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("MediumSlateBlue")>  _
        Public Property DayTypColor10() As Global.System.Drawing.Color
            Get
                Return CType(Me("DayTypColor10"),Global.System.Drawing.Color)
            End Get
            Set
                Me("DayTypColor10") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("InactiveCaption")>  _
        Public Property TableSpezialBackColor1() As Global.System.Drawing.Color
            Get
                Return CType(Me("TableSpezialBackColor1"),Global.System.Drawing.Color)
            End Get
            Set
                Me("TableSpezialBackColor1") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("20")>  _
        Public ReadOnly Property MessagesInfoLimit() As Integer
            Get
                Return CType(Me("MessagesInfoLimit"),Integer)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property StoragePath() As String
            Get
                Return CType(Me("StoragePath"),String)
            End Get
            Set
                Me("StoragePath") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.ecb.europa.eu/stats/eurofxref/eurofxref-daily.xml")>  _
        Public ReadOnly Property OnlineExchangeRates() As String
            Get
                Return CType(Me("OnlineExchangeRates"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("100, 100")>  _
        Public Property FrmExchangeRates_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("FrmExchangeRates_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("FrmExchangeRates_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("PASSLOCK_PLACEHOLDER")>  _
        Public ReadOnly Property PassLock() As String
            Get
                Return CType(Me("PassLock"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Highlight")>  _
        Public ReadOnly Property TableSelectionBackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("TableSelectionBackColor"),Global.System.Drawing.Color)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("HighlightText")>  _
        Public ReadOnly Property TableSelectionForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("TableSelectionForeColor"),Global.System.Drawing.Color)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://vendor.example/software/worktime-3/worktime-3-license")>  _
        Public ReadOnly Property BuyLicenseLink() As String
            Get
                Return CType(Me("BuyLicenseLink"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("ftp://updates.example/Worktime3/worktime3.xml")>  _
        Public ReadOnly Property UpdateUrl() As String
            Get
                Return CType(Me("UpdateUrl"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("+49 (0)170-0000000")>  _
        Public ReadOnly Property BT_Mobile() As String
            Get
                Return CType(Me("BT_Mobile"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Expenses_ExcelFormular() As Integer
            Get
                Return CType(Me("Expenses_ExcelFormular"),Integer)
            End Get
            Set
                Me("Expenses_ExcelFormular") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("100")>  _
        Public Property UserRecordsLimit() As Short
            Get
                Return CType(Me("UserRecordsLimit"),Short)
            End Get
            Set
                Me("UserRecordsLimit") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property UseOvertimeAccount() As Boolean
            Get
                Return CType(Me("UseOvertimeAccount"),Boolean)
            End Get
            Set
                Me("UseOvertimeAccount") = value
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
        Friend ReadOnly Property Settings() As Global.Worktime_3.My.MySettings
            Get
                Return Global.Worktime_3.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
