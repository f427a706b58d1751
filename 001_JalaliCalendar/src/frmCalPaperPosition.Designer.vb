<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalPaperPosition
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.rdoFromLeft = New System.Windows.Forms.RadioButton()
        Me.rdoFromRight = New System.Windows.Forms.RadioButton()
        Me.lblDistance = New System.Windows.Forms.Label()
        Me.nudDistance = New System.Windows.Forms.NumericUpDown()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        CType(Me.nudDistance, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'rdoFromLeft
        Me.rdoFromLeft.AutoSize = True
        Me.rdoFromLeft.Location = New System.Drawing.Point(12, 12)
        Me.rdoFromLeft.Name = "rdoFromLeft"
        Me.rdoFromLeft.TabIndex = 0
        Me.rdoFromLeft.Text = "فاصله از لبه چپ صفحه"
        'rdoFromRight
        Me.rdoFromRight.AutoSize = True
        Me.rdoFromRight.Location = New System.Drawing.Point(12, 38)
        Me.rdoFromRight.Name = "rdoFromRight"
        Me.rdoFromRight.TabIndex = 1
        Me.rdoFromRight.Text = "فاصله از لبه راست صفحه"
        'lblDistance
        Me.lblDistance.AutoSize = True
        Me.lblDistance.Location = New System.Drawing.Point(12, 70)
        Me.lblDistance.Name = "lblDistance"
        Me.lblDistance.Text = "فاصله (پیکسل)"
        'nudDistance
        Me.nudDistance.Location = New System.Drawing.Point(120, 68)
        Me.nudDistance.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudDistance.Name = "nudDistance"
        Me.nudDistance.Size = New System.Drawing.Size(80, 21)
        Me.nudDistance.TabIndex = 2
        'btnOk
        Me.btnOk.Location = New System.Drawing.Point(12, 104)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(90, 27)
        Me.btnOk.TabIndex = 3
        Me.btnOk.Text = "تایید"
        'btnCancel
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(110, 104)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(90, 27)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "انصراف"
        'frmCalPaperPosition
        Me.AcceptButton = Me.btnOk
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(214, 143)
        Me.Controls.Add(Me.rdoFromLeft)
        Me.Controls.Add(Me.rdoFromRight)
        Me.Controls.Add(Me.lblDistance)
        Me.Controls.Add(Me.nudDistance)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCalPaperPosition"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "محل تقویم روی تصویر زمینه"
        CType(Me.nudDistance, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents rdoFromLeft As System.Windows.Forms.RadioButton
    Friend WithEvents rdoFromRight As System.Windows.Forms.RadioButton
    Friend WithEvents lblDistance As System.Windows.Forms.Label
    Friend WithEvents nudDistance As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
