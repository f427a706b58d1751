''' <summary>
''' Sets where the calendar is printed on the wallpaper: CalPaperLeft pixels from the left edge
''' (CalPaperLeftPosition True) or from the right edge (False).
''' </summary>
Public Class frmCalPaperPosition

    Private Sub frmCalPaperPosition_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rdoFromLeft.Checked = My.Settings.CalPaperLeftPosition
        rdoFromRight.Checked = Not My.Settings.CalPaperLeftPosition
        nudDistance.Value = Math.Min(Math.Max(My.Settings.CalPaperLeft, nudDistance.Minimum), nudDistance.Maximum)
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        My.Settings.CalPaperLeftPosition = rdoFromLeft.Checked
        My.Settings.CalPaperLeft = CInt(nudDistance.Value)
        My.Settings.Save()
        If My.Settings.CalPaperPrint Then MakeWallpaperCal()
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
