' Declares part of a Windows Forms form: its designer-held controls, disposal of the designer's
' component container, and private fields holding today's and a current panel's date both as
' JalaliDate and as DateTime.
Imports System.Timers

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCalendar
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose call and only if one was created;
        ' the base class disposal still runs in every case.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblYear1 As System.Windows.Forms.Label
    Friend WithEvents menuGotoDate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblGotoDate As System.Windows.Forms.Label
    Friend WithEvents clmOughatImsak As System.Windows.Forms.ColumnHeader

    Private TodayJalali As JalaliDate
    Private CurrentPanelJalai As JalaliDate
    Private TodayMiladi As System.DateTime
    Private CurrentpanelDate As System.DateTime
    Private strKeyMemoForCopy As String
    Private intRightClickDay As Integer

End Class
