<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.panelHeader = New System.Windows.Forms.Panel()
        Me.menuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.menuArrangeWindows = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuArrangeWindowsToRight = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuArrangeWindowsToButtom = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuSaveWindowsLocation = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblMemoTitle = New System.Windows.Forms.Label()
        Me.panelBody = New System.Windows.Forms.Panel()
        Me.lblMemo = New System.Windows.Forms.Label()
        Me.panelFooter = New System.Windows.Forms.Panel()
        Me.menuItemEditMemo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.panelHeader.SuspendLayout()
        Me.menuStrip.SuspendLayout()
        Me.panelBody.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelHeader
        '
        Me.panelHeader.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.panelHeader.ContextMenuStrip = Me.menuStrip
        Me.panelHeader.Controls.Add(Me.lblMemoTitle)
        Me.panelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelHeader.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.panelHeader.Location = New System.Drawing.Point(0, 0)
        Me.panelHeader.MaximumSize = New System.Drawing.Size(180, 20)
        Me.panelHeader.MinimumSize = New System.Drawing.Size(180, 20)
        Me.panelHeader.Name = "panelHeader"
        Me.panelHeader.Size = New System.Drawing.Size(180, 20)
        Me.panelHeader.TabIndex = 28
        '
        'menuStrip
        '
        Me.menuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuItemEditMemo, Me.ToolStripSeparator1, Me.menuArrangeWindows, Me.menuSaveWindowsLocation})
        Me.menuStrip.Name = "menuStrip"
        Me.menuStrip.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.menuStrip.Size = New System.Drawing.Size(171, 98)
        '
        'menuArrangeWindows
        '
        Me.menuArrangeWindows.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuArrangeWindowsToRight, Me.menuArrangeWindowsToButtom})
        Me.menuArrangeWindows.Name = "menuArrangeWindows"
        Me.menuArrangeWindows.Size = New System.Drawing.Size(170, 22)
        Me.menuArrangeWindows.Text = "مرتب سازی پنجره ها"
        '
        'menuArrangeWindowsToRight
        '
        Me.menuArrangeWindowsToRight.Name = "menuArrangeWindowsToRight"
        Me.menuArrangeWindowsToRight.Size = New System.Drawing.Size(152, 22)
        Me.menuArrangeWindowsToRight.Tag = "ToRight"
        Me.menuArrangeWindowsToRight.Text = "به سمت راست"
        '
        'menuArrangeWindowsToButtom
        '
        Me.menuArrangeWindowsToButtom.Name = "menuArrangeWindowsToButtom"
        Me.menuArrangeWindowsToButtom.Size = New System.Drawing.Size(152, 22)
        Me.menuArrangeWindowsToButtom.Tag = "ToButtom"
        Me.menuArrangeWindowsToButtom.Text = "به سمت پایین"
        '
        'menuSaveWindowsLocation
        '
        Me.menuSaveWindowsLocation.Name = "menuSaveWindowsLocation"
        Me.menuSaveWindowsLocation.Size = New System.Drawing.Size(170, 22)
        Me.menuSaveWindowsLocation.Text = "ذخیره مکان پنجره ها"
        '
        'lblMemoTitle
        '
        Me.lblMemoTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMemoTitle.AutoSize = True
        Me.lblMemoTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblMemoTitle.ContextMenuStrip = Me.menuStrip
        Me.lblMemoTitle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblMemoTitle.Location = New System.Drawing.Point(61, 3)
        Me.lblMemoTitle.Name = "lblMemoTitle"
        Me.lblMemoTitle.Size = New System.Drawing.Size(58, 14)
        Me.lblMemoTitle.TabIndex = 22
        Me.lblMemoTitle.Text = "یادداشت"
        Me.lblMemoTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panelBody
        '
        Me.panelBody.AutoSize = True
        Me.panelBody.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.panelBody.BackColor = System.Drawing.SystemColors.Window
        Me.panelBody.Controls.Add(Me.lblMemo)
        Me.panelBody.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelBody.ForeColor = System.Drawing.SystemColors.WindowText
        Me.panelBody.Location = New System.Drawing.Point(0, 20)
        Me.panelBody.MaximumSize = New System.Drawing.Size(180, 410)
        Me.panelBody.MinimumSize = New System.Drawing.Size(180, 10)
        Me.panelBody.Name = "panelBody"
        Me.panelBody.Padding = New System.Windows.Forms.Padding(10, 5, 10, 5)
        Me.panelBody.Size = New System.Drawing.Size(180, 24)
        Me.panelBody.TabIndex = 29
        '
        'lblMemo
        '
        Me.lblMemo.AutoEllipsis = True
        Me.lblMemo.AutoSize = True
        Me.lblMemo.BackColor = System.Drawing.Color.Transparent
        Me.lblMemo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblMemo.Location = New System.Drawing.Point(10, 5)
        Me.lblMemo.MaximumSize = New System.Drawing.Size(160, 200)
        Me.lblMemo.MinimumSize = New System.Drawing.Size(160, 0)
        Me.lblMemo.Name = "lblMemo"
        Me.lblMemo.Size = New System.Drawing.Size(160, 14)
        Me.lblMemo.TabIndex = 1
        Me.lblMemo.Text = "Label1"
        Me.lblMemo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'panelFooter
        '
        Me.panelFooter.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.panelFooter.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelFooter.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.panelFooter.Location = New System.Drawing.Point(0, 44)
        Me.panelFooter.MaximumSize = New System.Drawing.Size(180, 10)
        Me.panelFooter.MinimumSize = New System.Drawing.Size(180, 10)
        Me.panelFooter.Name = "panelFooter"
        Me.panelFooter.Size = New System.Drawing.Size(180, 10)
        Me.panelFooter.TabIndex = 30
        '
        'menuItemEditMemo
        '
        Me.menuItemEditMemo.Name = "menuItemEditMemo"
        Me.menuItemEditMemo.Size = New System.Drawing.Size(170, 22)
        Me.menuItemEditMemo.Text = "ویرایش یادداشت"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(167, 6)
        '
        'frmMemo
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Orchid
        Me.ClientSize = New System.Drawing.Size(180, 380)
        Me.ControlBox = False
        Me.Controls.Add(Me.panelFooter)
        Me.Controls.Add(Me.panelBody)
        Me.Controls.Add(Me.panelHeader)
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-200, 0)
        Me.Name = "frmMemo"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.panelHeader.ResumeLayout(False)
        Me.panelHeader.PerformLayout()
        Me.menuStrip.ResumeLayout(False)
        Me.panelBody.ResumeLayout(False)
        Me.panelBody.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents panelHeader As System.Windows.Forms.Panel
    Friend WithEvents lblMemoTitle As System.Windows.Forms.Label
    Friend WithEvents panelBody As System.Windows.Forms.Panel
    Friend WithEvents lblMemo As System.Windows.Forms.Label
    Friend WithEvents panelFooter As System.Windows.Forms.Panel
    Friend WithEvents menuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents menuArrangeWindows As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuArrangeWindowsToRight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuArrangeWindowsToButtom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSaveWindowsLocation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItemEditMemo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
End Class
