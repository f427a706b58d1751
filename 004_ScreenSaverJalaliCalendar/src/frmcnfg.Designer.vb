<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmcnfg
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
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPicturePath = New System.Windows.Forms.TextBox()
        Me.btnSelectPath = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.lblTimeInterval = New System.Windows.Forms.Label()
        Me.trcNOfDays = New System.Windows.Forms.TrackBar()
        Me.lblNOfDays = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbChangeMode = New System.Windows.Forms.ComboBox()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trcNOfDays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(106, 315)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(87, 25)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "انصراف"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(12, 315)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(87, 25)
        Me.btnOk.TabIndex = 7
        Me.btnOk.Text = "تایید"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(407, 25)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "یک فولدر برای نمایش عکسها انتخاب کنید:"
        '
        'txtPicturePath
        '
        Me.txtPicturePath.Location = New System.Drawing.Point(58, 37)
        Me.txtPicturePath.Name = "txtPicturePath"
        Me.txtPicturePath.ReadOnly = True
        Me.txtPicturePath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPicturePath.Size = New System.Drawing.Size(360, 22)
        Me.txtPicturePath.TabIndex = 2
        '
        'btnSelectPath
        '
        Me.btnSelectPath.Location = New System.Drawing.Point(12, 37)
        Me.btnSelectPath.Name = "btnSelectPath"
        Me.btnSelectPath.Size = New System.Drawing.Size(40, 22)
        Me.btnSelectPath.TabIndex = 3
        Me.btnSelectPath.Text = "..."
        Me.btnSelectPath.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(78, 135)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(341, 25)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "مدت زمان نمایش عکسها:"
        '
        'TrackBar1
        '
        Me.TrackBar1.Location = New System.Drawing.Point(12, 163)
        Me.TrackBar1.Maximum = 60
        Me.TrackBar1.Minimum = 3
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TrackBar1.Size = New System.Drawing.Size(404, 45)
        Me.TrackBar1.TabIndex = 5
        Me.TrackBar1.Value = 5
        '
        'lblTimeInterval
        '
        Me.lblTimeInterval.Location = New System.Drawing.Point(12, 135)
        Me.lblTimeInterval.Name = "lblTimeInterval"
        Me.lblTimeInterval.Size = New System.Drawing.Size(60, 25)
        Me.lblTimeInterval.TabIndex = 4
        Me.lblTimeInterval.Text = "5 ثانیه"
        Me.lblTimeInterval.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'trcNOfDays
        '
        Me.trcNOfDays.LargeChange = 2
        Me.trcNOfDays.Location = New System.Drawing.Point(12, 248)
        Me.trcNOfDays.Minimum = 1
        Me.trcNOfDays.Name = "trcNOfDays"
        Me.trcNOfDays.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.trcNOfDays.Size = New System.Drawing.Size(404, 45)
        Me.trcNOfDays.SmallChange = 2
        Me.trcNOfDays.TabIndex = 6
        Me.trcNOfDays.Value = 6
        '
        'lblNOfDays
        '
        Me.lblNOfDays.Location = New System.Drawing.Point(12, 220)
        Me.lblNOfDays.Name = "lblNOfDays"
        Me.lblNOfDays.Size = New System.Drawing.Size(60, 25)
        Me.lblNOfDays.TabIndex = 9
        Me.lblNOfDays.Text = "11 روز"
        Me.lblNOfDays.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(78, 220)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(341, 25)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "تعداد روزهای نمایش داده شده در تقویم:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(290, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(129, 25)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "ترتیب نمایش عکسها:"
        '
        'cmbChangeMode
        '
        Me.cmbChangeMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbChangeMode.FormattingEnabled = True
        Me.cmbChangeMode.Items.AddRange(New Object() {"به ترتیب", "تصادفی"})
        Me.cmbChangeMode.Location = New System.Drawing.Point(132, 89)
        Me.cmbChangeMode.Name = "cmbChangeMode"
        Me.cmbChangeMode.Size = New System.Drawing.Size(152, 22)
        Me.cmbChangeMode.TabIndex = 4
        '
        'frmcnfg
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(433, 352)
        Me.Controls.Add(Me.cmbChangeMode)
        Me.Controls.Add(Me.trcNOfDays)
        Me.Controls.Add(Me.lblNOfDays)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.lblTimeInterval)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtPicturePath)
        Me.Controls.Add(Me.btnSelectPath)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Icon = My.Resources.Resources.monitor_on
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmcnfg"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "تنظیمات"
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trcNOfDays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPicturePath As System.Windows.Forms.TextBox
    Friend WithEvents btnSelectPath As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents lblTimeInterval As System.Windows.Forms.Label
    Friend WithEvents trcNOfDays As System.Windows.Forms.TrackBar
    Friend WithEvents lblNOfDays As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbChangeMode As System.Windows.Forms.ComboBox
End Class
