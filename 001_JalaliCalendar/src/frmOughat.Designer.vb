<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOughat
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
        Me.components = New System.ComponentModel.Container
        Me.lblOughat = New System.Windows.Forms.Label
        Me.panelHeader = New System.Windows.Forms.Panel
        Me.menuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.menuArrangeWindows = New System.Windows.Forms.ToolStripMenuItem
        Me.menuArrangeWindowsToRight = New System.Windows.Forms.ToolStripMenuItem
        Me.menuArrangeWindowsToButtom = New System.Windows.Forms.ToolStripMenuItem
        Me.menuSaveWindowsLocation = New System.Windows.Forms.ToolStripMenuItem
        Me.lblOughatTitle = New System.Windows.Forms.Label
        Me.panelBody = New System.Windows.Forms.Panel
        Me.panelFooter = New System.Windows.Forms.Panel
        Me.menuItemOpenOughatOptions = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.panelHeader.SuspendLayout()
        Me.menuStrip.SuspendLayout()
        Me.panelBody.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblOughat
        '
        Me.lblOughat.AutoSize = True
        Me.lblOughat.BackColor = System.Drawing.Color.Transparent
        Me.lblOughat.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblOughat.Location = New System.Drawing.Point(10, 5)
        Me.lblOughat.MaximumSize = New System.Drawing.Size(160, 0)
        Me.lblOughat.MinimumSize = New System.Drawing.Size(160, 0)
        Me.lblOughat.Name = "lblOughat"
        Me.lblOughat.Size = New System.Drawing.Size(160, 14)
        Me.lblOughat.TabIndex = 0
        Me.lblOughat.Text = "Label1"
        Me.lblOughat.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'panelHeader
        '
        Me.panelHeader.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.panelHeader.ContextMenuStrip = Me.menuStrip
        Me.panelHeader.Controls.Add(Me.lblOughatTitle)
        Me.panelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelHeader.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.panelHeader.Location = New System.Drawing.Point(0, 0)
        Me.panelHeader.MaximumSize = New System.Drawing.Size(180, 20)
        Me.panelHeader.MinimumSize = New System.Drawing.Size(180, 20)
        Me.panelHeader.Name = "panelHeader"
        Me.panelHeader.Size = New System.Drawing.Size(180, 20)
        Me.panelHeader.TabIndex = 27
        '
        'menuStrip
        '
        Me.menuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuItemOpenOughatOptions, Me.ToolStripSeparator1, Me.menuArrangeWindows, Me.menuSaveWindowsLocation})
        Me.menuStrip.Name = "ContextMenuStrip1"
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
        'lblOughatTitle
        '
        Me.lblOughatTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOughatTitle.AutoSize = True
        Me.lblOughatTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblOughatTitle.ContextMenuStrip = Me.menuStrip
        Me.lblOughatTitle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblOughatTitle.Location = New System.Drawing.Point(62, 3)
        Me.lblOughatTitle.Name = "lblOughatTitle"
        Me.lblOughatTitle.Size = New System.Drawing.Size(57, 14)
        Me.lblOughatTitle.TabIndex = 22
        Me.lblOughatTitle.Text = "CityTitle"
        Me.lblOughatTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panelBody
        '
        Me.panelBody.AutoSize = True
        Me.panelBody.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.panelBody.BackColor = System.Drawing.SystemColors.Window
        Me.panelBody.Controls.Add(Me.lblOughat)
        Me.panelBody.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelBody.ForeColor = System.Drawing.SystemColors.WindowText
        Me.panelBody.Location = New System.Drawing.Point(0, 20)
        Me.panelBody.MaximumSize = New System.Drawing.Size(180, 400)
        Me.panelBody.MinimumSize = New System.Drawing.Size(180, 10)
        Me.panelBody.Name = "panelBody"
        Me.panelBody.Padding = New System.Windows.Forms.Padding(10, 5, 10, 5)
        Me.panelBody.Size = New System.Drawing.Size(180, 24)
        Me.panelBody.TabIndex = 28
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
        Me.panelFooter.TabIndex = 29
        '
        'menuItemOpenOughatOptions
        '
        Me.menuItemOpenOughatOptions.Name = "menuItemOpenOughatOptions"
        Me.menuItemOpenOughatOptions.Size = New System.Drawing.Size(170, 22)
        Me.menuItemOpenOughatOptions.Text = "انتخاب شهر"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(167, 6)
        '
        'frmOughat
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.Orchid
        Me.ClientSize = New System.Drawing.Size(180, 180)
        Me.ControlBox = False
        Me.Controls.Add(Me.panelFooter)
        Me.Controls.Add(Me.panelBody)
        Me.Controls.Add(Me.panelHeader)
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-200, 0)
        Me.Name = "frmOughat"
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
    Friend WithEvents lblOughat As System.Windows.Forms.Label
    Friend WithEvents panelHeader As System.Windows.Forms.Panel
    Friend WithEvents lblOughatTitle As System.Windows.Forms.Label
    Friend WithEvents panelBody As System.Windows.Forms.Panel
    Friend WithEvents panelFooter As System.Windows.Forms.Panel
    Friend WithEvents menuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents menuArrangeWindows As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuArrangeWindowsToRight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuArrangeWindowsToButtom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSaveWindowsLocation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItemOpenOughatOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
End Class
