Namespace My
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "8.0.0.0"),  _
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
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property FirstTimeUse() As Integer
            Get
                Return CType(Me("FirstTimeUse"),Integer)
            End Get
            Set
                Me("FirstTimeUse") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FSPath1() As String
            Get
                Return CType(Me("FSPath1"),String)
            End Get
            Set
                Me("FSPath1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MRU1() As String
            Get
                Return CType(Me("MRU1"),String)
            End Get
            Set
                Me("MRU1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MRU2() As String
            Get
                Return CType(Me("MRU2"),String)
            End Get
            Set
                Me("MRU2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MRU3() As String
            Get
                Return CType(Me("MRU3"),String)
            End Get
            Set
                Me("MRU3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MRU4() As String
            Get
                Return CType(Me("MRU4"),String)
            End Get
            Set
                Me("MRU4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MRU5() As String
            Get
                Return CType(Me("MRU5"),String)
            End Get
            Set
                Me("MRU5") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MRU6() As String
            Get
                Return CType(Me("MRU6"),String)
            End Get
            Set
                Me("MRU6") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MRU7() As String
            Get
                Return CType(Me("MRU7"),String)
            End Get
            Set
                Me("MRU7") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MRU8() As String
            Get
                Return CType(Me("MRU8"),String)
            End Get
            Set
                Me("MRU8") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MRU9() As String
            Get
                Return CType(Me("MRU9"),String)
            End Get
            Set
                Me("MRU9") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MRU10() As String
            Get
                Return CType(Me("MRU10"),String)
            End Get
            Set
                Me("MRU10") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MRU11() As String
            Get
                Return CType(Me("MRU11"),String)
            End Get
            Set
                Me("MRU11") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MRU12() As String
            Get
                Return CType(Me("MRU12"),String)
            End Get
            Set
                Me("MRU12") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MRU13() As String
            Get
                Return CType(Me("MRU13"),String)
            End Get
            Set
                Me("MRU13") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MRU14() As String
            Get
                Return CType(Me("MRU14"),String)
            End Get
            Set
                Me("MRU14") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MRU15() As String
            Get
                Return CType(Me("MRU15"),String)
            End Get
            Set
                Me("MRU15") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MRU16() As String
            Get
                Return CType(Me("MRU16"),String)
            End Get
            Set
                Me("MRU16") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MRU17() As String
            Get
                Return CType(Me("MRU17"),String)
            End Get
            Set
                Me("MRU17") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MRU18() As String
            Get
                Return CType(Me("MRU18"),String)
            End Get
            Set
                Me("MRU18") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MRU19() As String
            Get
                Return CType(Me("MRU19"),String)
            End Get
            Set
                Me("MRU19") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MRU20() As String
            Get
                Return CType(Me("MRU20"),String)
            End Get
            Set
                Me("MRU20") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MRU21() As String
            Get
                Return CType(Me("MRU21"),String)
            End Get
            Set
                Me("MRU21") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property AdditionalRegionCodes() As String
            Get
                Return CType(Me("AdditionalRegionCodes"),String)
            End Get
            Set
                Me("AdditionalRegionCodes") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FSPath2() As String
            Get
                Return CType(Me("FSPath2"),String)
            End Get
            Set
                Me("FSPath2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FSPath3() As String
            Get
                Return CType(Me("FSPath3"),String)
            End Get
            Set
                Me("FSPath3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BGLBackupPath() As String
            Get
                Return CType(Me("BGLBackupPath"),String)
            End Get
            Set
                Me("BGLBackupPath") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property KeepXMLFiles() As Boolean
            Get
                Return CType(Me("KeepXMLFiles"),Boolean)
            End Get
            Set
                Me("KeepXMLFiles") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property KeepXMLFilesPath() As String
            Get
                Return CType(Me("KeepXMLFilesPath"),String)
            End Get
            Set
                Me("KeepXMLFilesPath") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property UnitsofMeasurement() As String
            Get
                Return CType(Me("UnitsofMeasurement"),String)
            End Get
            Set
                Me("UnitsofMeasurement") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AlwaysSuggestCodeDropDown() As Boolean
            Get
                Return CType(Me("AlwaysSuggestCodeDropDown"),Boolean)
            End Get
            Set
                Me("AlwaysSuggestCodeDropDown") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AlwaysSuggestCodeTextBox() As Boolean
            Get
                Return CType(Me("AlwaysSuggestCodeTextBox"),Boolean)
            End Get
            Set
                Me("AlwaysSuggestCodeTextBox") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property AlwaysSuggestCodeTextBoxText() As String
            Get
                Return CType(Me("AlwaysSuggestCodeTextBoxText"),String)
            End Get
            Set
                Me("AlwaysSuggestCodeTextBoxText") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Shrink() As Boolean
            Get
                Return CType(Me("Shrink"),Boolean)
            End Get
            Set
                Me("Shrink") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OnTopAirportForm() As Boolean
            Get
                Return CType(Me("OnTopAirportForm"),Boolean)
            End Get
            Set
                Me("OnTopAirportForm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OnTopRunwayForm() As Boolean
            Get
                Return CType(Me("OnTopRunwayForm"),Boolean)
            End Get
            Set
                Me("OnTopRunwayForm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DesktopLocationAirportTopForm() As Integer
            Get
                Return CType(Me("DesktopLocationAirportTopForm"),Integer)
            End Get
            Set
                Me("DesktopLocationAirportTopForm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DesktopLocationAirportLeftForm() As Integer
            Get
                Return CType(Me("DesktopLocationAirportLeftForm"),Integer)
            End Get
            Set
                Me("DesktopLocationAirportLeftForm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DesktopLocationRunwayTopForm() As Integer
            Get
                Return CType(Me("DesktopLocationRunwayTopForm"),Integer)
            End Get
            Set
                Me("DesktopLocationRunwayTopForm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DesktopLocationRunwayLeftForm() As Integer
            Get
                Return CType(Me("DesktopLocationRunwayLeftForm"),Integer)
            End Get
            Set
                Me("DesktopLocationRunwayLeftForm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DesktopLocationAirportFormHasBeenMoved() As Boolean
            Get
                Return CType(Me("DesktopLocationAirportFormHasBeenMoved"),Boolean)
            End Get
            Set
                Me("DesktopLocationAirportFormHasBeenMoved") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DesktopLocationRunwayFormHasBeenMoved() As Boolean
            Get
                Return CType(Me("DesktopLocationRunwayFormHasBeenMoved"),Boolean)
            End Get
            Set
                Me("DesktopLocationRunwayFormHasBeenMoved") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property UserFixes() As Boolean
            Get
                Return CType(Me("UserFixes"),Boolean)
            End Get
            Set
                Me("UserFixes") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property FormsCanWander() As Integer
            Get
                Return CType(Me("FormsCanWander"),Integer)
            End Get
            Set
                Me("FormsCanWander") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property StartLocationTop() As Integer
            Get
                Return CType(Me("StartLocationTop"),Integer)
            End Get
            Set
                Me("StartLocationTop") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property StartLocationLeft() As Integer
            Get
                Return CType(Me("StartLocationLeft"),Integer)
            End Get
            Set
                Me("StartLocationLeft") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property StartLocationReset() As Boolean
            Get
                Return CType(Me("StartLocationReset"),Boolean)
            End Get
            Set
                Me("StartLocationReset") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ToolTipsEnabled() As Boolean
            Get
                Return CType(Me("ToolTipsEnabled"),Boolean)
            End Get
            Set
                Me("ToolTipsEnabled") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property ToolTipsDuration() As Integer
            Get
                Return CType(Me("ToolTipsDuration"),Integer)
            End Get
            Set
                Me("ToolTipsDuration") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property HelpText() As Boolean
            Get
                Return CType(Me("HelpText"),Boolean)
            End Get
            Set
                Me("HelpText") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AlwaysSuggestCodeDropDownIndex() As Integer
            Get
                Return CType(Me("AlwaysSuggestCodeDropDownIndex"),Integer)
            End Get
            Set
                Me("AlwaysSuggestCodeDropDownIndex") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FSPath4() As String
            Get
                Return CType(Me("FSPath4"),String)
            End Get
            Set
                Me("FSPath4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property UserDefinedSceneryFolder() As String
            Get
                Return CType(Me("UserDefinedSceneryFolder"),String)
            End Get
            Set
                Me("UserDefinedSceneryFolder") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FileNameSuffix() As String
            Get
                Return CType(Me("FileNameSuffix"),String)
            End Get
            Set
                Me("FileNameSuffix") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FileNamePrefix() As String
            Get
                Return CType(Me("FileNamePrefix"),String)
            End Get
            Set
                Me("FileNamePrefix") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("6")>  _
        Public Property GPSWptDistance() As Double
            Get
                Return CType(Me("GPSWptDistance"),Double)
            End Get
            Set
                Me("GPSWptDistance") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property GPSWptUoM() As Integer
            Get
                Return CType(Me("GPSWptUoM"),Integer)
            End Get
            Set
                Me("GPSWptUoM") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("WP")>  _
        Public Property GPSWptPrefix() As String
            Get
                Return CType(Me("GPSWptPrefix"),String)
            End Get
            Set
                Me("GPSWptPrefix") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property UseRandomWaypointNames() As Boolean
            Get
                Return CType(Me("UseRandomWaypointNames"),Boolean)
            End Get
            Set
                Me("UseRandomWaypointNames") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property ToolTipInitialDelay() As Integer
            Get
                Return CType(Me("ToolTipInitialDelay"),Integer)
            End Get
            Set
                Me("ToolTipInitialDelay") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SavedDataPath() As String
            Get
                Return CType(Me("SavedDataPath"),String)
            End Get
            Set
                Me("SavedDataPath") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.ILS_GPS_Approach_Creator_v1.My.MySettings
            Get
                Return Global.ILS_GPS_Approach_Creator_v1.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
