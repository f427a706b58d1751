' Builds the day grid at construction: 32 labels numbered 1 to 32 go into the calendar panel,
' sharing one context menu and set of mouse handlers, and four list views each get one group per
' label index.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Partial Public Class frmCalendar
    Inherits System.Windows.Forms.Form

    Public Sub New()
        ' This must run first, because the loop below adds to CalendarPanel and the list views
        ' that this call creates.
        Me.InitializeComponent()
        Me.IntialaizeControls()
    End Sub

    Private Sub IntialaizeControls()
        Me.livTask.SmallImageList = frmMainForm.imglstTaskPeriority
        Dim i As Int16
        Dim lblCell As Label
        ' Index i runs from 0 to 31, giving 32 cells, and label i shows i + 1.
        For i = 0 To 31
            lblCell = New Label
            lblCell.AutoSize = False
            lblCell.BackColor = Color.Transparent
            lblCell.RightToLeft = Windows.Forms.RightToLeft.Yes
            lblCell.Height = 24
            lblCell.Width = 39
            lblCell.TextAlign = ContentAlignment.MiddleCenter
            lblCell.Font = New Font("Tahoma", 13, FontStyle.Regular, GraphicsUnit.Pixel, 0)
            lblCell.Text = (i + 1).ToString
            lblCell.Visible = True
            Me.CalendarPanel.Controls.Add(lblCell)
            lblCell.ContextMenuStrip = Me.ContextMenuRightClickDay
            AddHandler lblCell.MouseEnter, AddressOf Me.lblCell_MouseEnter
            AddHandler lblCell.MouseLeave, AddressOf Me.lblCell_MouseLeave
            AddHandler lblCell.MouseDoubleClick, AddressOf Me.lblCell_MouseDoubleClick
            AddHandler lblCell.MouseClick, AddressOf Me.lblcell_MouseClick
            ' Group keys are zero-based, so the label showing 5 pairs with group key "4".
            Me.livEvents.Groups.Add(i.ToString, i.ToString)
            Me.livMemo.Groups.Add(i.ToString, i.ToString)
            Me.livOughat.Groups.Add(i.ToString, i.ToString)
            Me.livTask.Groups.Add(i.ToString, i.ToString)
        Next
    End Sub

    Private currentlyShownInPanel As String = "Days"
    Private MemoData As New Collection
    ''' <summary>
    ''' A bound of 31 gives 32 slots (0 to 31), one per cell built above.
    ''' </summary>
    Private strMonthEvents(31) As String
    Private GregMonthDate(31) As Date
End Class
