' Declares the designer-generated half of an options dialog form, holding its controls and its
' working state. The controls are WithEvents fields, which let handler methods bind to their
' events through Handles clauses. Private fields hold per-area change flags, collections,
' counters, backup and tree-selection strings, and three parallel five-entry arrays. The field
' initializers run before the constructor body, so all of this state is in place before
' InitializeComponent builds the controls.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposes the component container only on an explicit Dispose call, not during
        ' finalization, because then the managed objects may already be gone; the Nothing check
        ' covers a form whose container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Form must still be disposed on both paths, so it releases its own window
        ' handle.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend access lets other code in the same assembly reach these controls directly.
    ''' </summary>
    Friend WithEvents lblHolidayFontColor As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtOughatImsakAngle As System.Windows.Forms.TextBox
    Friend WithEvents lblOughatImsakAngle As System.Windows.Forms.Label
    Friend WithEvents chkDeskCalShowImsak As System.Windows.Forms.CheckBox
    Friend WithEvents cmbMidNightCalcMethod As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents chklistOughatAzanAlarm As System.Windows.Forms.CheckedListBox
    Friend WithEvents grpAzanDoa As System.Windows.Forms.GroupBox
    Friend WithEvents lblShowDoaSoundFile As System.Windows.Forms.Label
    Friend WithEvents txtShowDoaSoundFile As System.Windows.Forms.TextBox
    Friend WithEvents lblShowAzanSoundFile As System.Windows.Forms.Label
    Friend WithEvents btnSetDefaultAzan As System.Windows.Forms.Button
    Friend WithEvents btnSetDefaultDoa As System.Windows.Forms.Button
    Friend WithEvents btnBrowseAzan As System.Windows.Forms.Button
    Friend WithEvents btnBrowseDoa As System.Windows.Forms.Button
    Friend WithEvents txtShowAzanSoundFile As System.Windows.Forms.TextBox
    Friend WithEvents grpContentScreenSaver As System.Windows.Forms.GroupBox
    Friend WithEvents lblScreenSaverDescription As System.Windows.Forms.Label
    Friend WithEvents btnScreenSaverInstall As System.Windows.Forms.Button
    Friend WithEvents btnScreenSaverOptions As System.Windows.Forms.Button
    Friend WithEvents btnScreenSaverRun As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents nudDeskCalMaxShowTask As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkDeskCalShowHijriDate As System.Windows.Forms.CheckBox
    Friend WithEvents chkDeskCalShowGregDate As System.Windows.Forms.CheckBox
    Friend WithEvents btnSelectDoaFile As System.Windows.Forms.Button
    Friend WithEvents btnSelectAlarmFile As System.Windows.Forms.Button
    Friend WithEvents btnSelectAzanFile As System.Windows.Forms.Button
    Friend WithEvents txtDoaFilePath As System.Windows.Forms.TextBox
    Friend WithEvents txtAlarmFilePath As System.Windows.Forms.TextBox
    Friend WithEvents txtAzanFilePath As System.Windows.Forms.TextBox

    ''' <summary>
    ''' These are Visual Basic Collection objects, whose indexes start at 1 rather than 0.
    ''' </summary>
    Private Cities As New Collection
    Private Skins As New Collection
    Private intDeskCalShowOughatNumber As Int16 = 0
    Private intDetailsShowNumber As Int16 = 0
    ''' <summary>
    ''' Each change flag starts False, so a freshly opened form records no changed area until code
    ''' sets one.
    ''' </summary>
    Private ChangeDeskCalOptions As Boolean = False
    Private ChangeIconOptions As Boolean = False
    Private ChangePositionOption As Boolean = False
    Private ChangeLoadBackupOptions As Boolean = False
    Private ChangeDatePanelOptions As Boolean = False
    Private ChangeMemoPanelOptions As Boolean = False
    Private ChangeTaskPanelOptions As Boolean = False
    Private ChangeOughatOptions As Boolean = False
    Private ChangeOughatPanelOptions As Boolean = False
    Private ChangeAzanAlarmOptions As Boolean = False
    Private ChangeDesktopBackGroundOptions As Boolean = False
    Private strSysTrayIconTag As String
    Private strDeskCalPositionTag As String
    Private skinDataSa As Functions.SkinData
    Private strLoadedBackupPath As String = ""
    Private lastNodeSelected As String = ""
    ''' <summary>
    ''' The three arrays each hold five slots, indexed 0 to 4. Code that walks one array by index
    ''' can use the same index in the other two. The integer slots start at 5 and the string slots
    ''' start empty.
    ''' </summary>
    Dim intDoaBeforeAzan() As Integer = {5, 5, 5, 5, 5}
    Dim strSoundDoa() As String = {"", "", "", "", ""}
    Dim strSoundAzan() As String = {"", "", "", "", ""}

    ''' <summary>
    ''' InitializeComponent must run before any code touches the control fields, because until then
    ''' they are Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
