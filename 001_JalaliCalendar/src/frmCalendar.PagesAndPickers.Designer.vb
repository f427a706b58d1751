Partial Class frmCalendar
    Inherits System.Windows.Forms.Form

    Friend WithEvents panelPages As System.Windows.Forms.Panel
    Friend WithEvents lblShowOughat As System.Windows.Forms.Label
    Friend WithEvents lblShowTask As System.Windows.Forms.Label
    Friend WithEvents lblShowMemo As System.Windows.Forms.Label
    Friend WithEvents lblShowEvent As System.Windows.Forms.Label
    Friend WithEvents panelLivContent As System.Windows.Forms.Panel
    Friend WithEvents livTask As System.Windows.Forms.ListView
    Friend WithEvents clmTaskTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmTaskTitle As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmTaskDetails As System.Windows.Forms.ColumnHeader
    Friend WithEvents panelGotoDate As System.Windows.Forms.Panel
    Friend WithEvents masktxtGotoDate As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btnGotoDate As System.Windows.Forms.Button
    Friend WithEvents btnCancelGotoDate As System.Windows.Forms.Button
    Friend WithEvents panelMonthsName As System.Windows.Forms.Panel
    Friend WithEvents lblMonth12 As System.Windows.Forms.Label
    Friend WithEvents lblMonth9 As System.Windows.Forms.Label
    Friend WithEvents lblMonth6 As System.Windows.Forms.Label
    Friend WithEvents lblMonth3 As System.Windows.Forms.Label
    Friend WithEvents lblMonth11 As System.Windows.Forms.Label
    Friend WithEvents lblMonth8 As System.Windows.Forms.Label
    Friend WithEvents lblMonth5 As System.Windows.Forms.Label
    Friend WithEvents lblMonth2 As System.Windows.Forms.Label
    Friend WithEvents lblMonth10 As System.Windows.Forms.Label
    Friend WithEvents lblMonth7 As System.Windows.Forms.Label
    Friend WithEvents lblMonth4 As System.Windows.Forms.Label
    Friend WithEvents lblMonth1 As System.Windows.Forms.Label
    Friend WithEvents panelYears As System.Windows.Forms.Panel
    Friend WithEvents lblYear10 As System.Windows.Forms.Label
    Friend WithEvents lblYear9 As System.Windows.Forms.Label
    Friend WithEvents lblYear8 As System.Windows.Forms.Label
    Friend WithEvents lblYear7 As System.Windows.Forms.Label
    Friend WithEvents lblYear6 As System.Windows.Forms.Label
    Friend WithEvents lblYear5 As System.Windows.Forms.Label
    Friend WithEvents lblYear4 As System.Windows.Forms.Label
    Friend WithEvents lblYear3 As System.Windows.Forms.Label
    Friend WithEvents lblYear2 As System.Windows.Forms.Label
End Class
