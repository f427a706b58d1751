<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddCategoryWaiting
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.progressTotal = New System.Windows.Forms.ProgressBar()
        Me.progressDetails = New System.Windows.Forms.ProgressBar()
        Me.lblFolderProgress = New System.Windows.Forms.Label()
        Me.lblFileProgress = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        'progressTotal
        Me.progressTotal.Location = New System.Drawing.Point(12, 31)
        Me.progressTotal.Name = "progressTotal"
        Me.progressTotal.Size = New System.Drawing.Size(393, 19)
        Me.progressTotal.Step = 1
        Me.progressTotal.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.progressTotal.TabIndex = 0
        'progressDetails
        Me.progressDetails.Location = New System.Drawing.Point(12, 91)
        Me.progressDetails.Name = "progressDetails"
        Me.progressDetails.Size = New System.Drawing.Size(393, 19)
        Me.progressDetails.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.progressDetails.TabIndex = 0
        'lblFolderProgress
        Me.lblFolderProgress.Location = New System.Drawing.Point(12, 15)
        Me.lblFolderProgress.Name = "lblFolderProgress"
        Me.lblFolderProgress.Size = New System.Drawing.Size(393, 13)
        Me.lblFolderProgress.TabIndex = 1
        Me.lblFolderProgress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblFileProgress
        Me.lblFileProgress.Location = New System.Drawing.Point(12, 75)
        Me.lblFileProgress.Name = "lblFileProgress"
        Me.lblFileProgress.Size = New System.Drawing.Size(390, 13)
        Me.lblFileProgress.TabIndex = 2
        Me.lblFileProgress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'btnCancel
        Me.btnCancel.Location = New System.Drawing.Point(12, 119)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "انصراف"
        Me.btnCancel.UseVisualStyleBackColor = True
        'frmAddCategoryWaiting
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(417, 154)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lblFileProgress)
        Me.Controls.Add(Me.lblFolderProgress)
        Me.Controls.Add(Me.progressDetails)
        Me.Controls.Add(Me.progressTotal)
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = My.Resources.Resources.calendaricon
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddCategoryWaiting"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "لطفا صبر کنید..."
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents progressTotal As System.Windows.Forms.ProgressBar
    Friend WithEvents progressDetails As System.Windows.Forms.ProgressBar
    Friend WithEvents lblFolderProgress As System.Windows.Forms.Label
    Friend WithEvents lblFileProgress As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
