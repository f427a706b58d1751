<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemories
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
        Me.panelNewMemo = New System.Windows.Forms.Panel()
        Me.txtNewMemoData = New System.Windows.Forms.TextBox()
        Me.panelNewMemoDate = New System.Windows.Forms.Panel()
        Me.btnNewMemoSaveShowAllMemo = New System.Windows.Forms.Button()
        Me.btnNewMemoSave = New System.Windows.Forms.Button()
        Me.panelShowAllMemo = New System.Windows.Forms.Panel()
        Me.txtMemories = New System.Windows.Forms.TextBox()
        Me.TreeViewFile = New System.Windows.Forms.TreeView()
        Me.panelToolbar = New System.Windows.Forms.Panel()
        Me.btnMemoSave = New System.Windows.Forms.Button()
        Me.btnMemoDelete = New System.Windows.Forms.Button()
        Me.panelNewMemo.SuspendLayout()
        Me.panelNewMemoDate.SuspendLayout()
        Me.panelShowAllMemo.SuspendLayout()
        Me.panelToolbar.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelNewMemo
        '
        Me.panelNewMemo.Controls.Add(Me.txtNewMemoData)
        Me.panelNewMemo.Controls.Add(Me.panelNewMemoDate)
        Me.panelNewMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelNewMemo.Location = New System.Drawing.Point(0, 0)
        Me.panelNewMemo.Name = "panelNewMemo"
        Me.panelNewMemo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.panelNewMemo.Size = New System.Drawing.Size(672, 474)
        Me.panelNewMemo.TabIndex = 2
        Me.panelNewMemo.Visible = False
        '
        'txtNewMemoData
        '
        Me.txtNewMemoData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNewMemoData.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtNewMemoData.Location = New System.Drawing.Point(0, 0)
        Me.txtNewMemoData.Multiline = True
        Me.txtNewMemoData.Name = "txtNewMemoData"
        Me.txtNewMemoData.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNewMemoData.Size = New System.Drawing.Size(672, 439)
        Me.txtNewMemoData.TabIndex = 19
        Me.txtNewMemoData.Text = "یادداشت خود را وارد نمایید."
        '
        'panelNewMemoDate
        '
        Me.panelNewMemoDate.Controls.Add(Me.btnNewMemoSaveShowAllMemo)
        Me.panelNewMemoDate.Controls.Add(Me.btnNewMemoSave)
        Me.panelNewMemoDate.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panelNewMemoDate.Location = New System.Drawing.Point(0, 439)
        Me.panelNewMemoDate.Name = "panelNewMemoDate"
        Me.panelNewMemoDate.Size = New System.Drawing.Size(672, 35)
        Me.panelNewMemoDate.TabIndex = 20
        '
        'btnNewMemoSaveShowAllMemo
        '
        Me.btnNewMemoSaveShowAllMemo.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnNewMemoSaveShowAllMemo.Image = My.Resources.Resources.memobutton_saveandshowall
        Me.btnNewMemoSaveShowAllMemo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNewMemoSaveShowAllMemo.Location = New System.Drawing.Point(129, 0)
        Me.btnNewMemoSaveShowAllMemo.Name = "btnNewMemoSaveShowAllMemo"
        Me.btnNewMemoSaveShowAllMemo.Size = New System.Drawing.Size(130, 35)
        Me.btnNewMemoSaveShowAllMemo.TabIndex = 8
        Me.btnNewMemoSaveShowAllMemo.Text = "ثبت و نمایش همه"
        Me.btnNewMemoSaveShowAllMemo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNewMemoSaveShowAllMemo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnNewMemoSaveShowAllMemo.UseVisualStyleBackColor = True
        '
        'btnNewMemoSave
        '
        Me.btnNewMemoSave.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnNewMemoSave.Image = My.Resources.Resources.memobutton_saveandexit
        Me.btnNewMemoSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNewMemoSave.Location = New System.Drawing.Point(0, 0)
        Me.btnNewMemoSave.Name = "btnNewMemoSave"
        Me.btnNewMemoSave.Size = New System.Drawing.Size(129, 35)
        Me.btnNewMemoSave.TabIndex = 7
        Me.btnNewMemoSave.Text = "ثبت و خروج"
        Me.btnNewMemoSave.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNewMemoSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnNewMemoSave.UseVisualStyleBackColor = True
        '
        'panelShowAllMemo
        '
        Me.panelShowAllMemo.Controls.Add(Me.txtMemories)
        Me.panelShowAllMemo.Controls.Add(Me.TreeViewFile)
        Me.panelShowAllMemo.Controls.Add(Me.panelToolbar)
        Me.panelShowAllMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelShowAllMemo.Location = New System.Drawing.Point(0, 0)
        Me.panelShowAllMemo.Name = "panelShowAllMemo"
        Me.panelShowAllMemo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.panelShowAllMemo.Size = New System.Drawing.Size(672, 474)
        Me.panelShowAllMemo.TabIndex = 3
        Me.panelShowAllMemo.Visible = False
        '
        'txtMemories
        '
        Me.txtMemories.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMemories.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtMemories.Location = New System.Drawing.Point(0, 0)
        Me.txtMemories.Multiline = True
        Me.txtMemories.Name = "txtMemories"
        Me.txtMemories.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtMemories.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMemories.Size = New System.Drawing.Size(512, 439)
        Me.txtMemories.TabIndex = 10
        '
        'TreeViewFile
        '
        Me.TreeViewFile.Dock = System.Windows.Forms.DockStyle.Right
        Me.TreeViewFile.FullRowSelect = True
        Me.TreeViewFile.HideSelection = False
        Me.TreeViewFile.HotTracking = True
        Me.TreeViewFile.Location = New System.Drawing.Point(512, 0)
        Me.TreeViewFile.Name = "TreeViewFile"
        Me.TreeViewFile.PathSeparator = "-"
        Me.TreeViewFile.RightToLeftLayout = True
        Me.TreeViewFile.ShowNodeToolTips = True
        Me.TreeViewFile.Size = New System.Drawing.Size(160, 439)
        Me.TreeViewFile.TabIndex = 8
        '
        'panelToolbar
        '
        Me.panelToolbar.BackColor = System.Drawing.Color.Transparent
        Me.panelToolbar.Controls.Add(Me.btnMemoSave)
        Me.panelToolbar.Controls.Add(Me.btnMemoDelete)
        Me.panelToolbar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panelToolbar.Location = New System.Drawing.Point(0, 439)
        Me.panelToolbar.Name = "panelToolbar"
        Me.panelToolbar.Size = New System.Drawing.Size(672, 35)
        Me.panelToolbar.TabIndex = 9
        '
        'btnMemoSave
        '
        Me.btnMemoSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnMemoSave.Image = My.Resources.Resources.memobutton_save
        Me.btnMemoSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMemoSave.Location = New System.Drawing.Point(412, 0)
        Me.btnMemoSave.Name = "btnMemoSave"
        Me.btnMemoSave.Size = New System.Drawing.Size(130, 35)
        Me.btnMemoSave.TabIndex = 3
        Me.btnMemoSave.Text = "ذخیره تغییرات"
        Me.btnMemoSave.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMemoSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnMemoSave.UseVisualStyleBackColor = True
        '
        'btnMemoDelete
        '
        Me.btnMemoDelete.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnMemoDelete.Image = My.Resources.Resources.memobutton_delete
        Me.btnMemoDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMemoDelete.Location = New System.Drawing.Point(542, 0)
        Me.btnMemoDelete.Name = "btnMemoDelete"
        Me.btnMemoDelete.Size = New System.Drawing.Size(130, 35)
        Me.btnMemoDelete.TabIndex = 5
        Me.btnMemoDelete.Text = "حذف مورد انتخابی"
        Me.btnMemoDelete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMemoDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnMemoDelete.UseVisualStyleBackColor = True
        '
        'frmMemories
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(672, 474)
        Me.Controls.Add(Me.panelNewMemo)
        Me.Controls.Add(Me.panelShowAllMemo)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Icon = My.Resources.Resources.calendaricon
        Me.Name = "frmMemories"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "یادداشتها"
        Me.panelNewMemo.ResumeLayout(False)
        Me.panelNewMemo.PerformLayout()
        Me.panelNewMemoDate.ResumeLayout(False)
        Me.panelShowAllMemo.ResumeLayout(False)
        Me.panelShowAllMemo.PerformLayout()
        Me.panelToolbar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panelNewMemo As System.Windows.Forms.Panel
    Friend WithEvents txtNewMemoData As System.Windows.Forms.TextBox
    Friend WithEvents panelNewMemoDate As System.Windows.Forms.Panel
    Friend WithEvents btnNewMemoSave As System.Windows.Forms.Button
    Friend WithEvents panelShowAllMemo As System.Windows.Forms.Panel
    Friend WithEvents txtMemories As System.Windows.Forms.TextBox
    Friend WithEvents TreeViewFile As System.Windows.Forms.TreeView
    Friend WithEvents panelToolbar As System.Windows.Forms.Panel
    Friend WithEvents btnMemoDelete As System.Windows.Forms.Button
    Friend WithEvents btnMemoSave As System.Windows.Forms.Button
    Friend WithEvents btnNewMemoSaveShowAllMemo As System.Windows.Forms.Button
End Class
