Option Strict On
Option Explicit On


Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "11.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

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
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AlarmAlwaysOnTop() As Boolean
            Get
                Return CType(Me("AlarmAlwaysOnTop"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AlarmAlwaysOnTop") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("None")> _
        Public Property CalPaperBG() As String
            Get
                Return CType(Me("CalPaperBG"), String)
            End Get
            Set(ByVal value As String)
                Me("CalPaperBG") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CalPaperLastChange() As Date
            Get
                Return CType(Me("CalPaperLastChange"), Date)
            End Get
            Set(ByVal value As Date)
                Me("CalPaperLastChange") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property CalPaperLeft() As Integer
            Get
                Return CType(Me("CalPaperLeft"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("CalPaperLeft") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property CalPaperLeftPosition() As Boolean
            Get
                Return CType(Me("CalPaperLeftPosition"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CalPaperLeftPosition") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property CalPaperMiniCal() As Boolean
            Get
                Return CType(Me("CalPaperMiniCal"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CalPaperMiniCal") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("None")> _
        Public Property CalPaperMonthBG() As String
            Get
                Return CType(Me("CalPaperMonthBG"), String)
            End Get
            Set(ByVal value As String)
                Me("CalPaperMonthBG") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property CalPaperPrint() As Boolean
            Get
                Return CType(Me("CalPaperPrint"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CalPaperPrint") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property CalPaperShowHoliday() As Boolean
            Get
                Return CType(Me("CalPaperShowHoliday"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CalPaperShowHoliday") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property CalPaperShowOtherDate() As Boolean
            Get
                Return CType(Me("CalPaperShowOtherDate"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CalPaperShowOtherDate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property CalPaperShowOtherEvent() As Boolean
            Get
                Return CType(Me("CalPaperShowOtherEvent"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CalPaperShowOtherEvent") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property CalPaperShowOughat() As Boolean
            Get
                Return CType(Me("CalPaperShowOughat"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CalPaperShowOughat") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property CalShowEvent() As Boolean
            Get
                Return CType(Me("CalShowEvent"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CalShowEvent") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property CalShowIrani() As Boolean
            Get
                Return CType(Me("CalShowIrani"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CalShowIrani") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property CalShowJahani() As Boolean
            Get
                Return CType(Me("CalShowJahani"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CalShowJahani") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property CalShowMazhabi() As Boolean
            Get
                Return CType(Me("CalShowMazhabi"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CalShowMazhabi") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property CalShowMelli() As Boolean
            Get
                Return CType(Me("CalShowMelli"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CalShowMelli") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property CalShowMemo() As Boolean
            Get
                Return CType(Me("CalShowMemo"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CalShowMemo") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property CalShowTask() As Boolean
            Get
                Return CType(Me("CalShowTask"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CalShowTask") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property City_X() As Double
            Get
                Return CType(Me("City_X"), Double)
            End Get
            Set(ByVal value As Double)
                Me("City_X") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property City_Y() As Double
            Get
                Return CType(Me("City_Y"), Double)
            End Get
            Set(ByVal value As Double)
                Me("City_Y") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property CityName() As String
            Get
                Return CType(Me("CityName"), String)
            End Get
            Set(ByVal value As String)
                Me("CityName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property DeskCalDesktopLevel() As Integer
            Get
                Return CType(Me("DeskCalDesktopLevel"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("DeskCalDesktopLevel") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("404")> _
        Public Property DeskCalFormHeight() As Integer
            Get
                Return CType(Me("DeskCalFormHeight"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("DeskCalFormHeight") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("284")> _
        Public Property DeskCalFormWidth() As Integer
            Get
                Return CType(Me("DeskCalFormWidth"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("DeskCalFormWidth") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property DeskCalFormX() As Integer
            Get
                Return CType(Me("DeskCalFormX"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("DeskCalFormX") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property DeskCalFormY() As Integer
            Get
                Return CType(Me("DeskCalFormY"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("DeskCalFormY") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("10")> _
        Public Property DeskCalMargin() As Integer
            Get
                Return CType(Me("DeskCalMargin"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("DeskCalMargin") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("3")> _
        Public Property DeskCalMaxShowTask() As Integer
            Get
                Return CType(Me("DeskCalMaxShowTask"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("DeskCalMaxShowTask") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property DeskCalPosition() As String
            Get
                Return CType(Me("DeskCalPosition"), String)
            End Get
            Set(ByVal value As String)
                Me("DeskCalPosition") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DeskCalShowAsr() As Boolean
            Get
                Return CType(Me("DeskCalShowAsr"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DeskCalShowAsr") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DeskCalShowAzanMaghreb() As Boolean
            Get
                Return CType(Me("DeskCalShowAzanMaghreb"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DeskCalShowAzanMaghreb") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DeskCalShowAzanSob() As Boolean
            Get
                Return CType(Me("DeskCalShowAzanSob"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DeskCalShowAzanSob") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DeskCalShowAzanZohr() As Boolean
            Get
                Return CType(Me("DeskCalShowAzanZohr"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DeskCalShowAzanZohr") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DeskCalShowGhoroub() As Boolean
            Get
                Return CType(Me("DeskCalShowGhoroub"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DeskCalShowGhoroub") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DeskCalShowGregDate() As Boolean
            Get
                Return CType(Me("DeskCalShowGregDate"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DeskCalShowGregDate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DeskCalShowHijriDate() As Boolean
            Get
                Return CType(Me("DeskCalShowHijriDate"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DeskCalShowHijriDate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DeskCalShowImsak() As Boolean
            Get
                Return CType(Me("DeskCalShowImsak"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DeskCalShowImsak") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DeskCalShowIsha() As Boolean
            Get
                Return CType(Me("DeskCalShowIsha"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DeskCalShowIsha") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DeskCalShowMidNight() As Boolean
            Get
                Return CType(Me("DeskCalShowMidNight"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DeskCalShowMidNight") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DeskCalShowOughat() As Boolean
            Get
                Return CType(Me("DeskCalShowOughat"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DeskCalShowOughat") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DeskCalShowTolou() As Boolean
            Get
                Return CType(Me("DeskCalShowTolou"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DeskCalShowTolou") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DeskCalShowWindow() As Boolean
            Get
                Return CType(Me("DeskCalShowWindow"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DeskCalShowWindow") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DesktopWallpaperAutoChange() As Boolean
            Get
                Return CType(Me("DesktopWallpaperAutoChange"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DesktopWallpaperAutoChange") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("10")> _
        Public Property DesktopWallpaperChangeInterval() As Integer
            Get
                Return CType(Me("DesktopWallpaperChangeInterval"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("DesktopWallpaperChangeInterval") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Day")> _
        Public Property DesktopWallpaperChangeIntervalMode() As Global.Microsoft.VisualBasic.DateInterval
            Get
                Return CType(Me("DesktopWallpaperChangeIntervalMode"), Global.Microsoft.VisualBasic.DateInterval)
            End Get
            Set(ByVal value As Global.Microsoft.VisualBasic.DateInterval)
                Me("DesktopWallpaperChangeIntervalMode") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Random")> _
        Public Property DesktopWallpaperChangeMode() As String
            Get
                Return CType(Me("DesktopWallpaperChangeMode"), String)
            End Get
            Set(ByVal value As String)
                Me("DesktopWallpaperChangeMode") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
        Public Property DesktopWallpaperDesktopBackgroundColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("DesktopWallpaperDesktopBackgroundColor"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("DesktopWallpaperDesktopBackgroundColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property DesktopWallpaperImagePosition() As Integer
            Get
                Return CType(Me("DesktopWallpaperImagePosition"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("DesktopWallpaperImagePosition") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property DesktopWallpaperLastChange() As Date
            Get
                Return CType(Me("DesktopWallpaperLastChange"), Date)
            End Get
            Set(ByVal value As Date)
                Me("DesktopWallpaperLastChange") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property DesktopWallpaperNumChanged() As Long
            Get
                Return CType(Me("DesktopWallpaperNumChanged"), Long)
            End Get
            Set(ByVal value As Long)
                Me("DesktopWallpaperNumChanged") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DetailsShow() As Boolean
            Get
                Return CType(Me("DetailsShow"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DetailsShow") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DetailsShowGreg() As Boolean
            Get
                Return CType(Me("DetailsShowGreg"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DetailsShowGreg") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DetailsShowHijri() As Boolean
            Get
                Return CType(Me("DetailsShowHijri"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DetailsShowHijri") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DetailsShowIrani() As Boolean
            Get
                Return CType(Me("DetailsShowIrani"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DetailsShowIrani") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DetailsShowJahani() As Boolean
            Get
                Return CType(Me("DetailsShowJahani"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DetailsShowJahani") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DetailsShowJalali() As Boolean
            Get
                Return CType(Me("DetailsShowJalali"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DetailsShowJalali") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DetailsShowMazhabi() As Boolean
            Get
                Return CType(Me("DetailsShowMazhabi"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DetailsShowMazhabi") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DetailsShowMelli() As Boolean
            Get
                Return CType(Me("DetailsShowMelli"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DetailsShowMelli") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DetailsShowMemo() As Boolean
            Get
                Return CType(Me("DetailsShowMemo"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DetailsShowMemo") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DetailsShowOughat() As Boolean
            Get
                Return CType(Me("DetailsShowOughat"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DetailsShowOughat") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DetailsShowTask() As Boolean
            Get
                Return CType(Me("DetailsShowTask"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DetailsShowTask") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property FirstRunApplication() As Boolean
            Get
                Return CType(Me("FirstRunApplication"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("FirstRunApplication") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property HijriAdjust() As Integer
            Get
                Return CType(Me("HijriAdjust"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("HijriAdjust") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property HijriAdjustFileMode() As Boolean
            Get
                Return CType(Me("HijriAdjustFileMode"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("HijriAdjustFileMode") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Red")> _
        Public Property HolidayColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("HolidayColor"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("HolidayColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property OughatAsrCalculationMethod() As Integer
            Get
                Return CType(Me("OughatAsrCalculationMethod"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("OughatAsrCalculationMethod") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("6")> _
        Public Property OughatCalculationMethod() As Integer
            Get
                Return CType(Me("OughatCalculationMethod"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("OughatCalculationMethod") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property OughatCustomFajrAngle() As Double
            Get
                Return CType(Me("OughatCustomFajrAngle"), Double)
            End Get
            Set(ByVal value As Double)
                Me("OughatCustomFajrAngle") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property OughatCustomImsakAngle() As Double
            Get
                Return CType(Me("OughatCustomImsakAngle"), Double)
            End Get
            Set(ByVal value As Double)
                Me("OughatCustomImsakAngle") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property OughatCustomIshaAngle() As Double
            Get
                Return CType(Me("OughatCustomIshaAngle"), Double)
            End Get
            Set(ByVal value As Double)
                Me("OughatCustomIshaAngle") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property OughatCustomMaghribAngle() As Double
            Get
                Return CType(Me("OughatCustomMaghribAngle"), Double)
            End Get
            Set(ByVal value As Double)
                Me("OughatCustomMaghribAngle") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property OughatMidNightCalculationMethod() As Integer
            Get
                Return CType(Me("OughatMidNightCalculationMethod"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("OughatMidNightCalculationMethod") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("5")> _
        Public Property OughatShowDoaBeforAzanAsr() As Integer
            Get
                Return CType(Me("OughatShowDoaBeforAzanAsr"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("OughatShowDoaBeforAzanAsr") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("5")> _
        Public Property OughatShowDoaBeforAzanIsha() As Integer
            Get
                Return CType(Me("OughatShowDoaBeforAzanIsha"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("OughatShowDoaBeforAzanIsha") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("5")> _
        Public Property OughatShowDoaBeforAzanMaghrib() As Integer
            Get
                Return CType(Me("OughatShowDoaBeforAzanMaghrib"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("OughatShowDoaBeforAzanMaghrib") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("5")> _
        Public Property OughatShowDoaBeforAzanSob() As Integer
            Get
                Return CType(Me("OughatShowDoaBeforAzanSob"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("OughatShowDoaBeforAzanSob") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("5")> _
        Public Property OughatShowDoaBeforAzanZohr() As Integer
            Get
                Return CType(Me("OughatShowDoaBeforAzanZohr"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("OughatShowDoaBeforAzanZohr") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Default" & vbCrLf & "Default" & vbCrLf & "Default" & vbCrLf & "Default" & vbCrLf & "Default")> _
        Public Property OughatStrAzanSound() As String
            Get
                Return CType(Me("OughatStrAzanSound"), String)
            End Get
            Set(ByVal value As String)
                Me("OughatStrAzanSound") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Default" & vbCrLf & "Default" & vbCrLf & "Default" & vbCrLf & "Default" & vbCrLf & "Default")> _
        Public Property OughatStrDoaSound() As String
            Get
                Return CType(Me("OughatStrDoaSound"), String)
            End Get
            Set(ByVal value As String)
                Me("OughatStrDoaSound") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property OughatTimeZone() As Double
            Get
                Return CType(Me("OughatTimeZone"), Double)
            End Get
            Set(ByVal value As Double)
                Me("OughatTimeZone") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property OughatTimeZoneIndex() As Integer
            Get
                Return CType(Me("OughatTimeZoneIndex"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("OughatTimeZoneIndex") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property OughatUseDayLightSaving() As Boolean
            Get
                Return CType(Me("OughatUseDayLightSaving"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("OughatUseDayLightSaving") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property ShowAzanAsrAlarm() As Boolean
            Get
                Return CType(Me("ShowAzanAsrAlarm"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ShowAzanAsrAlarm") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property ShowAzanIshaAlarm() As Boolean
            Get
                Return CType(Me("ShowAzanIshaAlarm"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ShowAzanIshaAlarm") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property ShowAzanMaghrebAlarm() As Boolean
            Get
                Return CType(Me("ShowAzanMaghrebAlarm"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ShowAzanMaghrebAlarm") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property ShowAzanSobAlarm() As Boolean
            Get
                Return CType(Me("ShowAzanSobAlarm"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ShowAzanSobAlarm") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property ShowAzanZohrAlarm() As Boolean
            Get
                Return CType(Me("ShowAzanZohrAlarm"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ShowAzanZohrAlarm") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property SoundAlarm() As String
            Get
                Return CType(Me("SoundAlarm"), String)
            End Get
            Set(ByVal value As String)
                Me("SoundAlarm") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property SoundAlarmHas() As Boolean
            Get
                Return CType(Me("SoundAlarmHas"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SoundAlarmHas") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property SoundAzan() As String
            Get
                Return CType(Me("SoundAzan"), String)
            End Get
            Set(ByVal value As String)
                Me("SoundAzan") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property SoundAzanHas() As Boolean
            Get
                Return CType(Me("SoundAzanHas"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SoundAzanHas") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property SoundDoa() As String
            Get
                Return CType(Me("SoundDoa"), String)
            End Get
            Set(ByVal value As String)
                Me("SoundDoa") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property SoundDoaHas() As Boolean
            Get
                Return CType(Me("SoundDoaHas"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SoundDoaHas") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property SysTrayIcon() As Integer
            Get
                Return CType(Me("SysTrayIcon"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("SysTrayIcon") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property SysTrayShowGreg() As Boolean
            Get
                Return CType(Me("SysTrayShowGreg"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SysTrayShowGreg") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property SysTrayShowHijri() As Boolean
            Get
                Return CType(Me("SysTrayShowHijri"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SysTrayShowHijri") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.JalaliCalendar.My.MySettings
            Get
                Return Global.JalaliCalendar.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
