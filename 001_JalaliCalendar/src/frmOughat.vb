' Shows a small movable, skinned window that lists selected sun and prayer times for the current
' Jalali date at the configured city. The Load handler applies the skin through SetSkin, and
' MakeOughatWindow gets the times from ProcessALLOughat, joins the enabled entries into one label
' and sizes the form to its three panels. If no entry is enabled, the form closes itself and
' clears blnOughatPanelShown. Dragging the header or title moves the window, using the press
' offset kept in intXmove and intYmove.
Imports System.Math
Partial Public Class frmOughat 
    ''' <summary>
    ''' Mouse offset inside the pressed control, recorded on a left-button press and used by
    ''' _MouseMove as the drag anchor.
    ''' </summary>
    Private intXmove As Integer
    Private intYmove As Integer
    Public Sub SetSkin()
        ' A transparent skin makes the back color also the transparency key, so those pixels are
        ' see-through; otherwise the key is set to the empty color, which turns the key off.
        If currentSkin.Transparent Then
            Me.BackColor = currentSkin.TransparentColor
            Me.TransparencyKey = currentSkin.TransparentColor
        Else
            Me.BackColor = currentSkin.TransparentColor
            Me.TransparencyKey = New System.Drawing.Color()
        End If

        Me.panelHeader.BackColor = currentSkin.TiTleBackColor
        Me.lblOughatTitle.ForeColor = currentSkin.TitleFontColor
        Me.panelBody.BackColor = currentSkin.BodyBackColor
        Me.lblOughat.ForeColor = currentSkin.BodyFontColor
        Me.panelFooter.BackColor = currentSkin.FooterBackColor

        ' The previous background images are disposed before being replaced; an exception, such as
        ' when no image is set, is swallowed so the skin still applies.
        Try
            Me.panelHeader.BackgroundImage.Dispose()
        Catch ex As Exception
        End Try
        Try
            Me.panelBody.BackgroundImage.Dispose()
        Catch ex As Exception
        End Try
        Try
            Me.panelFooter.BackgroundImage.Dispose()
        Catch ex As Exception
        End Try

        Dim SkinPic As String = ""

        ' A skin with an empty English name uses the built-in resource images; any other skin
        ' loads header, body and footer PNGs from its own folder under the skins folder.
        If currentSkin.EnName = "" Then
            Me.panelHeader.BackgroundImage = My.Resources.header
            Me.panelFooter.BackgroundImage = My.Resources.footer
            Me.panelBody.BackgroundImage = My.Resources.body
        Else
            'panelHeader

            SkinPic = GetMeSkinsFolder() & currentSkin.EnName & "\header.png"
            ' An image is used only when the skin's flag is set and the file exists; otherwise the
            ' panel is left without an image and shows just its back color.
            If currentSkin.hasTitleImage And My.Computer.FileSystem.FileExists(SkinPic) Then
                Me.panelHeader.BackgroundImage = System.Drawing.Image.FromFile(SkinPic)
                Me.panelHeader.BackgroundImageLayout = My.Settings.SkinTitleImageLayout
            Else
                Me.panelHeader.BackgroundImage = Nothing
            End If

            'panelBody
            SkinPic = GetMeSkinsFolder() & currentSkin.EnName & "\body.png"
            If currentSkin.hasBodyImage And My.Computer.FileSystem.FileExists(SkinPic) Then
                Me.panelBody.BackgroundImage = System.Drawing.Image.FromFile(SkinPic)
                Me.panelBody.BackgroundImageLayout = My.Settings.SkinBodyImageLayout
            Else
                Me.panelBody.BackgroundImage = Nothing
            End If

            'panelFooter
            SkinPic = GetMeSkinsFolder() & currentSkin.EnName & "\footer.png"
            If currentSkin.hasFooterImage And My.Computer.FileSystem.FileExists(SkinPic) Then
                Me.panelFooter.BackgroundImage = System.Drawing.Image.FromFile(SkinPic)
                Me.panelFooter.BackgroundImageLayout = My.Settings.SkinFooterImageLayout
            Else
                Me.panelFooter.BackgroundImage = Nothing
            End If
        End If


        ' The setting is a percentage, so 85 gives an opacity of 0.85.
        Me.Opacity = My.Settings.DeskCalOpacity / 100
    End Sub
    Public Sub MakeOughatWindow()
        MakeOughat()
        ' The form height is the sum of the three stacked panels, and the width is fixed at 180.
        Me.Height = Me.panelHeader.Height + Me.panelFooter.Height + Me.panelBody.Height
        Me.Width = 180
    End Sub

    Private Sub MakeOughat()
        Dim strOughatAzanSob As String = ""
        Dim strOughatAzanZohr As String = ""
        Dim strOughatGhoroubAftab As String = ""
        Dim strOughatAzanMaghreb As String = ""
        Dim strOughatTolouAftab As String = ""

        Dim intCurrentMonth As Double = CurrentJalaliDate.Month_
        Dim intCurrentDay As Double = CurrentJalaliDate.Day_

        Dim cityX As Double = My.Settings.City_X
        Dim cityY As Double = My.Settings.City_Y

        ' The strings passed after the coordinates are the ones the label later shows for each
        ' time.
        ProcessALLOughat(intCurrentMonth, intCurrentDay, cityX, cityY, _
                        strOughatAzanSob, strOughatTolouAftab, _
                        strOughatAzanZohr, strOughatGhoroubAftab, _
                        strOughatAzanMaghreb)

        lblOughatTitle.Text = My.Settings.CityName
        ' This centers the title in the header; with a 180 wide header and a 100 wide label, Left
        ' becomes 40.
        lblOughatTitle.Left = (panelHeader.Width - lblOughatTitle.Width) / 2

        Dim strOughat As String = ""

        ' Each enabled entry after the first is preceded by a line break, so there is no leading
        ' or trailing blank line; with only noon and sunset enabled, the label has exactly two
        ' lines.
        If My.Settings.DeskCalShowAzanSob Then strOughat = "اذان صبح: " & strOughatAzanSob
        If My.Settings.DeskCalShowTolou Then
            If strOughat <> "" Then strOughat = strOughat & vbCrLf
            strOughat = strOughat & "طلوع آفتاب: " & strOughatTolouAftab
        End If

        If My.Settings.DeskCalShowAzanZohr Then
            If strOughat <> "" Then strOughat = strOughat & vbCrLf
            strOughat = strOughat & "اذان ظهر: " & strOughatAzanZohr
        End If

        If My.Settings.DeskCalShowGhoroub Then
            If strOughat <> "" Then strOughat = strOughat & vbCrLf
            strOughat = strOughat & "غروب آفتاب: " & strOughatGhoroubAftab
        End If

        If My.Settings.DeskCalShowAzanMaghreb Then
            If strOughat <> "" Then strOughat = strOughat & vbCrLf
            strOughat = strOughat & "اذان مغرب: " & strOughatAzanMaghreb
        End If

        If strOughat <> "" Then
            lblOughat.Text = strOughat
        Else
            ' With every entry disabled there is nothing to show, so the window closes and the
            ' shared flag records that the panel is no longer shown.
            Me.Close()
            blnOughatPanelShown = False
        End If

    End Sub

    Private Sub lblOughatTitle_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblOughatTitle.MouseDown, panelHeader.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            intXmove = e.X
            intYmove = e.Y
        End If
    End Sub

    Private Sub _MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblOughatTitle.MouseMove, panelHeader.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim X As Integer = e.X
            Dim Y As Integer = e.Y

            ' The form moves by the distance the pointer has moved from its press point. Pressed
            ' at (10, 5) with the pointer now at (30, 5), the window moves 20 to the right, which
            ' brings the pointer back to the same offset inside the control.
            Me.Top = Me.Top + Y - intYmove
            Me.Left = Me.Left + X - intXmove
        End If
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub frmOughat_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Background images are disposed and cleared before the panels and their child controls
        ' are disposed; a missing image only raises an exception that is ignored.
        Try
            Me.panelHeader.BackgroundImage.Dispose()
        Catch ex As Exception
        End Try
        Try
            Me.panelBody.BackgroundImage.Dispose()
        Catch ex As Exception
        End Try
        Try
            Me.panelFooter.BackgroundImage.Dispose()
        Catch ex As Exception
        End Try
        Me.panelHeader.BackgroundImage = Nothing
        Me.panelBody.BackgroundImage = Nothing
        Me.panelFooter.BackgroundImage = Nothing

        For Each FrmPage As Control In Me.Controls

            For Each frmCtrl As Control In FrmPage.Controls
                frmCtrl.Dispose()
            Next
            FrmPage.Dispose()

        Next
        Me.Dispose(True)
        GC.Collect()

    End Sub

    Private Sub menuArrangeWindowsToCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuArrangeWindowsToRight.Click, menuArrangeWindowsToButtom.Click
        ' The clicked menu item's Tag holds the arrange mode, so both menu items share this
        ' handler.
        Dim ArrangeMode As String = CType(sender, ToolStripMenuItem).Tag
        ' The current position is saved as a custom position along with the mode before frmMain
        ' arranges the windows from this form's top and left.
        My.Settings.DeskCalFormX = Me.Left
        My.Settings.DeskCalFormY = Me.Top
        My.Settings.DeskCalPosition = "Custom"
        My.Settings.DeskCalArrangeMode = ArrangeMode
        frmMain.SetWindowsPosition(Me.Top, Me.Left, ArrangeMode)
    End Sub

    Private Sub menuSaveWindowsLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuSaveWindowsLocation.Click
        frmMain.SaveWindowsLocation()
    End Sub

    Private Sub frmOughat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        SetSkin()
    End Sub

    Private Sub menuItemOpenOughatOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemOpenOughatOptions.Click
        frmOptions.Show()
        ' The options form is shown first and then switched to its tab for these times.
        frmOptions.TabControl.SelectedTab = frmOptions.TabPageOughat
    End Sub
End Class
