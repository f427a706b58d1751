''' <summary>
''' Loads the saved screen saver settings into this dialog, replacing out-of-range values with
''' defaults, and saves them again when OK is pressed. The day count is stored as an odd number
''' 2n+1, while trcNOfDays holds n, so loading, saving and the label all convert between the two.
''' Cancel closes without saving.
''' </summary>
Public Class frmcnfg
    Private Sub btnSelectPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectPath.Click

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

        My.Settings.PicturePath = txtPicturePath.Text
        My.Settings.TimeInterval = TrackBar1.Value
        ' A trackbar value of 5 is saved as 11 days.
        My.Settings.NOfDays = trcNOfDays.Value * 2 + 1
        My.Settings.ChangeMode = cmbChangeMode.Text

        My.Settings.Save()

        Me.Close()

    End Sub

    Private Sub frmscrcnfg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The path box and its button are disabled, so the saved path is always the loaded value
        ' or the default below.
        txtPicturePath.Enabled = False
        btnSelectPath.Enabled = False

        If My.Settings.PicturePath.Trim = "" Then
            My.Settings.PicturePath = "Images\Wallpaper Images\"
        End If

        txtPicturePath.Text = My.Settings.PicturePath

        ' An interval outside 3 to 60 falls back to 5.
        TrackBar1.Value = IIf((My.Settings.TimeInterval > 60) Or (My.Settings.TimeInterval < 3), 5, My.Settings.TimeInterval)

        ' Only odd counts from 3 to 21 are kept, and anything else becomes 11; a stored 11 gives a
        ' trackbar value of (11-1)/2 = 5.
        Dim nOfDays As Integer = IIf((My.Settings.NOfDays < 3) Or (My.Settings.NOfDays > 21) Or (My.Settings.NOfDays Mod 2 = 0), 11, My.Settings.NOfDays)
        trcNOfDays.Value = (nOfDays - 1) / 2

        ' Only an exact match of this literal selects index 1, and any other stored text,
        ' including empty, selects index 0.
        If My.Settings.ChangeMode = "تصادفی" Then
            cmbChangeMode.SelectedIndex = 1
        Else
            cmbChangeMode.SelectedIndex = 0
        End If
    End Sub

    Private Sub trcNOfDays_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trcNOfDays.ValueChanged

        lblNOfDays.Text = (trcNOfDays.Value * 2 + 1).ToString + " روز"

    End Sub

    Private Sub TrackBar1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
        lblTimeInterval.Text = TrackBar1.Value.ToString + " ثانیه"
    End Sub
End Class
