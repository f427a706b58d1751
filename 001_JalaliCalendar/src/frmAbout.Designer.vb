<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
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
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabpageAbout = New System.Windows.Forms.TabPage()
        Me.picFollowFacebook = New System.Windows.Forms.PictureBox()
        Me.linklblDownloadFromLink = New System.Windows.Forms.LinkLabel()
        Me.lblDownloadFrom = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tabpageRegistration = New System.Windows.Forms.TabPage()
        Me.btnGetRegistrationKey = New System.Windows.Forms.Button()
        Me.btnRegister = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtRegistrationKey = New System.Windows.Forms.TextBox()
        Me.tabpageUpdate = New System.Windows.Forms.TabPage()
        Me.btnGotoDownloadPage = New System.Windows.Forms.Button()
        Me.txtUpdateDescription = New System.Windows.Forms.TextBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.btnCheckForUpdate = New System.Windows.Forms.Button()
        Me.picFollowTwitter = New System.Windows.Forms.PictureBox()
        Me.picFollowNewsLetter = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.tabpageAbout.SuspendLayout()
        CType(Me.picFollowFacebook, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabpageRegistration.SuspendLayout()
        Me.tabpageUpdate.SuspendLayout()
        CType(Me.picFollowTwitter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFollowNewsLetter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.JalaliCalendar.My.Resources.Resources.JalaliCalendar_Logo
        Me.PictureBox1.Location = New System.Drawing.Point(373, 135)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(100, 100)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(234, 17)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "تقویم خورشیدی"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(234, 42)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "طراحی و برنامه نویسی"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(234, 67)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "ایمیل"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(234, 92)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "سایت نرم افزار"
        '
        'lblVersion
        '
        Me.lblVersion.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(178, Byte))
        Me.lblVersion.Location = New System.Drawing.Point(8, 17)
        Me.lblVersion.Margin = New System.Windows.Forms.Padding(5)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblVersion.Size = New System.Drawing.Size(216, 15)
        Me.lblVersion.TabIndex = 1
        Me.lblVersion.Text = "نگارش 2.0.0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(178, Byte))
        Me.Label7.Location = New System.Drawing.Point(159, 42)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label7.Size = New System.Drawing.Size(65, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "رضا کریمی"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(178, Byte))
        Me.Label8.Location = New System.Drawing.Point(120, 67)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "info@vendor.example"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.ActiveLinkColor = System.Drawing.SystemColors.ActiveCaption
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(178, Byte))
        Me.LinkLabel1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LinkLabel1.LinkColor = System.Drawing.SystemColors.ActiveCaption
        Me.LinkLabel1.Location = New System.Drawing.Point(74, 92)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LinkLabel1.Size = New System.Drawing.Size(147, 26)
        Me.LinkLabel1.TabIndex = 2
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "http://vendor.example/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "http://vendor-online.example/"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LinkLabel1.VisitedLinkColor = System.Drawing.SystemColors.Highlight
        '
        'PictureBox2
        '
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = Global.JalaliCalendar.My.Resources.Resources.CylaNo_Logo
        Me.PictureBox2.Location = New System.Drawing.Point(373, 6)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(100, 126)
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tabpageAbout)
        Me.TabControl1.Controls.Add(Me.tabpageRegistration)
        Me.TabControl1.Controls.Add(Me.tabpageUpdate)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(487, 267)
        Me.TabControl1.TabIndex = 3
        '
        'tabpageAbout
        '
        Me.tabpageAbout.Controls.Add(Me.picFollowNewsLetter)
        Me.tabpageAbout.Controls.Add(Me.picFollowTwitter)
        Me.tabpageAbout.Controls.Add(Me.picFollowFacebook)
        Me.tabpageAbout.Controls.Add(Me.PictureBox2)
        Me.tabpageAbout.Controls.Add(Me.linklblDownloadFromLink)
        Me.tabpageAbout.Controls.Add(Me.LinkLabel1)
        Me.tabpageAbout.Controls.Add(Me.PictureBox1)
        Me.tabpageAbout.Controls.Add(Me.Label1)
        Me.tabpageAbout.Controls.Add(Me.lblDownloadFrom)
        Me.tabpageAbout.Controls.Add(Me.Label6)
        Me.tabpageAbout.Controls.Add(Me.Label4)
        Me.tabpageAbout.Controls.Add(Me.lblVersion)
        Me.tabpageAbout.Controls.Add(Me.Label3)
        Me.tabpageAbout.Controls.Add(Me.Label7)
        Me.tabpageAbout.Controls.Add(Me.Label2)
        Me.tabpageAbout.Controls.Add(Me.Label8)
        Me.tabpageAbout.Location = New System.Drawing.Point(4, 22)
        Me.tabpageAbout.Name = "tabpageAbout"
        Me.tabpageAbout.Padding = New System.Windows.Forms.Padding(3)
        Me.tabpageAbout.Size = New System.Drawing.Size(479, 241)
        Me.tabpageAbout.TabIndex = 0
        Me.tabpageAbout.Text = "درباره برنامه"
        Me.tabpageAbout.UseVisualStyleBackColor = True
        '
        'picFollowFacebook
        '
        Me.picFollowFacebook.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picFollowFacebook.Image = Global.JalaliCalendar.My.Resources.Resources.follow_facebook
        Me.picFollowFacebook.Location = New System.Drawing.Point(6, 173)
        Me.picFollowFacebook.Name = "picFollowFacebook"
        Me.picFollowFacebook.Size = New System.Drawing.Size(62, 62)
        Me.picFollowFacebook.TabIndex = 3
        Me.picFollowFacebook.TabStop = False
        '
        'linklblDownloadFromLink
        '
        Me.linklblDownloadFromLink.ActiveLinkColor = System.Drawing.SystemColors.ActiveCaption
        Me.linklblDownloadFromLink.AutoSize = True
        Me.linklblDownloadFromLink.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(178, Byte))
        Me.linklblDownloadFromLink.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.linklblDownloadFromLink.LinkColor = System.Drawing.SystemColors.ActiveCaption
        Me.linklblDownloadFromLink.Location = New System.Drawing.Point(103, 147)
        Me.linklblDownloadFromLink.Name = "linklblDownloadFromLink"
        Me.linklblDownloadFromLink.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.linklblDownloadFromLink.Size = New System.Drawing.Size(118, 13)
        Me.linklblDownloadFromLink.TabIndex = 2
        Me.linklblDownloadFromLink.TabStop = True
        Me.linklblDownloadFromLink.Text = "http://vendor.example/"
        Me.linklblDownloadFromLink.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.linklblDownloadFromLink.VisitedLinkColor = System.Drawing.SystemColors.Highlight
        '
        'lblDownloadFrom
        '
        Me.lblDownloadFrom.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDownloadFrom.Location = New System.Drawing.Point(8, 127)
        Me.lblDownloadFrom.Margin = New System.Windows.Forms.Padding(5)
        Me.lblDownloadFrom.Name = "lblDownloadFrom"
        Me.lblDownloadFrom.Size = New System.Drawing.Size(216, 15)
        Me.lblDownloadFrom.TabIndex = 1
        Me.lblDownloadFrom.Text = "شرکت نمونه"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(234, 127)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "دانلود شده از"
        '
        'tabpageRegistration
        '
        Me.tabpageRegistration.Controls.Add(Me.btnGetRegistrationKey)
        Me.tabpageRegistration.Controls.Add(Me.btnRegister)
        Me.tabpageRegistration.Controls.Add(Me.Label9)
        Me.tabpageRegistration.Controls.Add(Me.Label5)
        Me.tabpageRegistration.Controls.Add(Me.txtRegistrationKey)
        Me.tabpageRegistration.Location = New System.Drawing.Point(4, 22)
        Me.tabpageRegistration.Name = "tabpageRegistration"
        Me.tabpageRegistration.Padding = New System.Windows.Forms.Padding(3)
        Me.tabpageRegistration.Size = New System.Drawing.Size(479, 241)
        Me.tabpageRegistration.TabIndex = 1
        Me.tabpageRegistration.Text = "کد فعال سازی"
        Me.tabpageRegistration.UseVisualStyleBackColor = True
        '
        'btnGetRegistrationKey
        '
        Me.btnGetRegistrationKey.Location = New System.Drawing.Point(103, 212)
        Me.btnGetRegistrationKey.Name = "btnGetRegistrationKey"
        Me.btnGetRegistrationKey.Size = New System.Drawing.Size(147, 23)
        Me.btnGetRegistrationKey.TabIndex = 2
        Me.btnGetRegistrationKey.Text = "دریافت کد فعال سازی"
        Me.btnGetRegistrationKey.UseVisualStyleBackColor = True
        '
        'btnRegister
        '
        Me.btnRegister.Location = New System.Drawing.Point(6, 212)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.Size = New System.Drawing.Size(91, 23)
        Me.btnRegister.TabIndex = 1
        Me.btnRegister.Text = "فعال سازی"
        Me.btnRegister.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(6, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(467, 62)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "پس از دریافت کد فعال سازی آن را در کادر زیر وارد کرده و روی «فعال سازی» کلیک کنی" & _
            "د."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(400, 168)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "کد فعال سازی"
        '
        'txtRegistrationKey
        '
        Me.txtRegistrationKey.Location = New System.Drawing.Point(6, 184)
        Me.txtRegistrationKey.Name = "txtRegistrationKey"
        Me.txtRegistrationKey.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRegistrationKey.Size = New System.Drawing.Size(467, 21)
        Me.txtRegistrationKey.TabIndex = 0
        '
        'tabpageUpdate
        '
        Me.tabpageUpdate.Controls.Add(Me.btnGotoDownloadPage)
        Me.tabpageUpdate.Controls.Add(Me.txtUpdateDescription)
        Me.tabpageUpdate.Controls.Add(Me.ProgressBar1)
        Me.tabpageUpdate.Controls.Add(Me.btnCheckForUpdate)
        Me.tabpageUpdate.Location = New System.Drawing.Point(4, 22)
        Me.tabpageUpdate.Name = "tabpageUpdate"
        Me.tabpageUpdate.Size = New System.Drawing.Size(479, 241)
        Me.tabpageUpdate.TabIndex = 2
        Me.tabpageUpdate.Text = "به روز رسانی"
        Me.tabpageUpdate.UseVisualStyleBackColor = True
        '
        'btnGotoDownloadPage
        '
        Me.btnGotoDownloadPage.Location = New System.Drawing.Point(15, 212)
        Me.btnGotoDownloadPage.Name = "btnGotoDownloadPage"
        Me.btnGotoDownloadPage.Size = New System.Drawing.Size(131, 23)
        Me.btnGotoDownloadPage.TabIndex = 3
        Me.btnGotoDownloadPage.Text = "دانلود نگارش جدید"
        Me.btnGotoDownloadPage.UseVisualStyleBackColor = True
        Me.btnGotoDownloadPage.Visible = False
        '
        'txtUpdateDescription
        '
        Me.txtUpdateDescription.Location = New System.Drawing.Point(15, 60)
        Me.txtUpdateDescription.Multiline = True
        Me.txtUpdateDescription.Name = "txtUpdateDescription"
        Me.txtUpdateDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtUpdateDescription.Size = New System.Drawing.Size(448, 146)
        Me.txtUpdateDescription.TabIndex = 2
        Me.txtUpdateDescription.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(15, 60)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(448, 23)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBar1.TabIndex = 1
        Me.ProgressBar1.Visible = False
        '
        'btnCheckForUpdate
        '
        Me.btnCheckForUpdate.Location = New System.Drawing.Point(332, 31)
        Me.btnCheckForUpdate.Name = "btnCheckForUpdate"
        Me.btnCheckForUpdate.Size = New System.Drawing.Size(131, 23)
        Me.btnCheckForUpdate.TabIndex = 0
        Me.btnCheckForUpdate.Text = "بررسی نگارش جدید"
        Me.btnCheckForUpdate.UseVisualStyleBackColor = True
        '
        'picFollowTwitter
        '
        Me.picFollowTwitter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picFollowTwitter.Image = Global.JalaliCalendar.My.Resources.Resources.follow_twitter
        Me.picFollowTwitter.Location = New System.Drawing.Point(74, 173)
        Me.picFollowTwitter.Name = "picFollowTwitter"
        Me.picFollowTwitter.Size = New System.Drawing.Size(62, 62)
        Me.picFollowTwitter.TabIndex = 3
        Me.picFollowTwitter.TabStop = False
        '
        'picFollowNewsLetter
        '
        Me.picFollowNewsLetter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picFollowNewsLetter.Image = Global.JalaliCalendar.My.Resources.Resources.follow_newsletter
        Me.picFollowNewsLetter.Location = New System.Drawing.Point(142, 173)
        Me.picFollowNewsLetter.Name = "picFollowNewsLetter"
        Me.picFollowNewsLetter.Size = New System.Drawing.Size(62, 62)
        Me.picFollowNewsLetter.TabIndex = 3
        Me.picFollowNewsLetter.TabStop = False
        '
        'frmAbout
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(509, 289)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.Padding = New System.Windows.Forms.Padding(9)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "درباره برنامه"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.tabpageAbout.ResumeLayout(False)
        Me.tabpageAbout.PerformLayout()
        CType(Me.picFollowFacebook, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabpageRegistration.ResumeLayout(False)
        Me.tabpageRegistration.PerformLayout()
        Me.tabpageUpdate.ResumeLayout(False)
        Me.tabpageUpdate.PerformLayout()
        CType(Me.picFollowTwitter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFollowNewsLetter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabpageAbout As System.Windows.Forms.TabPage
    Friend WithEvents tabpageRegistration As System.Windows.Forms.TabPage
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtRegistrationKey As System.Windows.Forms.TextBox
    Friend WithEvents btnGetRegistrationKey As System.Windows.Forms.Button
    Friend WithEvents btnRegister As System.Windows.Forms.Button
    Friend WithEvents tabpageUpdate As System.Windows.Forms.TabPage
    Friend WithEvents btnCheckForUpdate As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents txtUpdateDescription As System.Windows.Forms.TextBox
    Friend WithEvents btnGotoDownloadPage As System.Windows.Forms.Button
    Friend WithEvents linklblDownloadFromLink As System.Windows.Forms.LinkLabel
    Friend WithEvents lblDownloadFrom As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents picFollowFacebook As System.Windows.Forms.PictureBox
    Friend WithEvents picFollowNewsLetter As System.Windows.Forms.PictureBox
    Friend WithEvents picFollowTwitter As System.Windows.Forms.PictureBox
End Class
