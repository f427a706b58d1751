''' <summary>
''' Lets the user write, browse, edit and delete dated memos. Each memo is a separate .jcl file in
''' the memo folder, and an index file holds one year-month-day line per memo. Callers set
''' NewMemoYear, NewMemoMonth and NewMemoDay, then call GotoNewMemoPanel to edit that date's memo or
''' GotoShowAllMemoPanel to browse; the Load handler must already have set strPath, since every memo
''' path is built from it. The browse panel rebuilds a three-level year/month/day tree from the
''' index, and selecting a day node loads its file. Saves and deletes rewrite the index from the
''' tree and set MemoChanged, which on closing calls frmMainForm.AfterCloseOptions with "Memo".
''' </summary>
Public Class frmMemories

    ''' <summary>
    ''' Target date for both panels; callers set these before either Goto method, and they are
    ''' formatted without padding, so keys and file names take the form 1402-5-12.
    ''' </summary>
    Public NewMemoYear, NewMemoMonth, NewMemoDay As Integer
    ''' <summary>
    ''' Set True when a memo is saved or a deletion is confirmed; checked once in FormClosing.
    ''' </summary>
    Private MemoChanged As Boolean
    ''' <summary>
    ''' strPath is the memo folder prefix set on Load; strFilePath is scratch for either the index
    ''' path or the current memo's path, so each method reassigns it before use.
    ''' </summary>
    Private strPath, strFilePath As String

    Private Sub SaveTreeViewList()
        strFilePath = Functions.GetMeMemoDataFile()
        ' Truncating first and then appending each line rebuilds the index to match the tree, in
        ' the tree's order; duplicate index lines collapse because the tree holds each date once.
        My.Computer.FileSystem.WriteAllText(strFilePath, "", False)
        For Each trvYear As TreeNode In TreeViewFile.Nodes
            For Each trvMonth As TreeNode In trvYear.Nodes
                For Each trvDay As TreeNode In trvMonth.Nodes
                    ' Node texts are the bare parts, so day 12 under month 5 under year 1402 is
                    ' written as 1402-5-12.
                    My.Computer.FileSystem.WriteAllText(strFilePath, trvYear.Text & "-" & trvMonth.Text & "-" & trvDay.Text & ControlChars.CrLf, True)
                Next
            Next
        Next
    End Sub

    Private Sub LoadTreeViewList()
        ' Rebuilds the tree from the index; a missing index leaves the tree empty.
        TreeViewFile.Nodes.Clear()
        strFilePath = Functions.GetMeMemoDataFile()
        If Not My.Computer.FileSystem.FileExists(strFilePath) Then Exit Sub
        Using parser As New FileIO.TextFieldParser(strFilePath)
            parser.TextFieldType = FileIO.FieldType.Delimited
            ' Splitting on - turns a line such as 1402-5-12 into fields 1402, 5 and 12.
            parser.SetDelimiters("-")
            Dim currentRow As String()
            While Not parser.EndOfData
                ' A malformed line is skipped and reading continues with the next line.
                Try
                    ' Keys are cumulative while texts are single parts: that row gives year key
                    ' 1402, month key 1402-5 with text 5, and day key 1402-5-12 with text 12;
                    ' ContainsKey drops repeated rows, and GotoShowAllMemoPanel looks nodes up by
                    ' these keys.
                    currentRow = parser.ReadFields()
                    ' YearNode
                    If Not TreeViewFile.Nodes.ContainsKey(currentRow(0)) Then TreeViewFile.Nodes.Add(currentRow(0), currentRow(0))
                    ' MonthNode
                    If Not TreeViewFile.Nodes(currentRow(0)).Nodes.ContainsKey(currentRow(0) & "-" & currentRow(1)) Then TreeViewFile.Nodes(currentRow(0)).Nodes.Add(currentRow(0) & "-" & currentRow(1), currentRow(1))
                    ' DayNode
                    If Not TreeViewFile.Nodes(currentRow(0)).Nodes(currentRow(0) & "-" & currentRow(1)).Nodes.ContainsKey(currentRow(0) & "-" & currentRow(1) & "-" & currentRow(2)) Then TreeViewFile.Nodes(currentRow(0)).Nodes(currentRow(0) & "-" & currentRow(1)).Nodes.Add(currentRow(0) & "-" & currentRow(1) & "-" & currentRow(2), currentRow(2))
                Catch ex As FileIO.MalformedLineException
                End Try
            End While
        End Using
    End Sub

    ''' <summary>
    ''' Deletes the memo files under the selected node after a Yes/No confirmation, prunes the tree
    ''' so no empty year or month node is left, then rewrites the index from the tree.
    ''' </summary>
    Private Sub DeleteMemo()
        If TreeViewFile.SelectedNode Is Nothing Then Exit Sub
        If TreeViewFile.SelectedNode.Level = 0 Then
            Dim strMessage As String = "تمام یادداشتهای مربوط به این سال حذف خواهند شد! " & ControlChars.CrLf & "آیا ادامه می دهید؟"
            Dim intDialog As MsgBoxResult = MsgBox(strMessage, MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading Or MsgBoxStyle.YesNo, "حذف یادداشتهای سال")
            If intDialog = MsgBoxResult.Yes Then
                MemoChanged = True
                ' Removes the .jcl file of every day under every month of the selected year; a
                ' file that cannot be deleted just reports an error and the loop goes on.
                For Each trvMonth As TreeNode In TreeViewFile.SelectedNode.Nodes
                    For Each trvDay As TreeNode In trvMonth.Nodes
                        ' FullPath joins the year, month and day node texts with the tree's
                        ' PathSeparator, so this path names the same file the save methods write
                        ' only when that separator is -.
                        Dim filepath As String = strPath & trvDay.FullPath & ".jcl"
                        If My.Computer.FileSystem.FileExists(filepath) Then
                            Try
                                My.Computer.FileSystem.DeleteFile(filepath)
                            Catch ex As Exception
                                MsgBox("مشکلی در حذف یادداشت به وجود آمده است." & ControlChars.CrLf & _
                                       "این مشکل می تواند به این علت باشد که فایل یادداشت در برنامه دیگری در حال استفاده است.", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
                            End Try
                        End If
                    Next
                Next
                ' Removing the year node drops its months and days with it.
                TreeViewFile.SelectedNode.Remove()
                txtMemories.Text = ""
            End If
        ElseIf TreeViewFile.SelectedNode.Level = 1 Then
            Dim strMessage As String = "تمام یادداشتهای مربوط به این ماه حذف خواهند شد! " & ControlChars.CrLf & "آیا ادامه می دهید؟"
            Dim intDialog As MsgBoxResult = MsgBox(strMessage, MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading Or MsgBoxStyle.YesNo, "حذف یادداشتهای ماه")
            If intDialog = MsgBoxResult.Yes Then
                MemoChanged = True
                For Each trvDay As TreeNode In TreeViewFile.SelectedNode.Nodes
                    Dim filepath As String = strPath & trvDay.FullPath & ".jcl"
                    If My.Computer.FileSystem.FileExists(filepath) Then
                        Try
                            My.Computer.FileSystem.DeleteFile(filepath)
                        Catch ex As Exception
                            MsgBox("مشکلی در حذف یادداشت به وجود آمده است." & ControlChars.CrLf & _
                                   "این مشکل می تواند به این علت باشد که فایل یادداشت در برنامه دیگری در حال استفاده است.", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
                        End Try
                    End If
                Next
                ' If this is the year's only month, the whole year node goes, so no childless year
                ' remains.
                If TreeViewFile.SelectedNode.Parent.Nodes.Count = 1 Then
                    TreeViewFile.SelectedNode.Parent.Remove()
                Else
                    TreeViewFile.SelectedNode.Remove()
                End If
                txtMemories.Text = ""
            End If
        ElseIf TreeViewFile.SelectedNode.Level = 2 Then
            Dim strMessage As String = "یادداشت مربوط به این روز حذف خواهد شد! " & ControlChars.CrLf & "آیا ادامه می دهید؟"
            Dim intDialog As MsgBoxResult = MsgBox(strMessage, MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading Or MsgBoxStyle.YesNo, "حذف یادداشت روز")
            If intDialog = MsgBoxResult.Yes Then
                MemoChanged = True
                Dim filepath As String = strPath & TreeViewFile.SelectedNode.FullPath & ".jcl"
                If My.Computer.FileSystem.FileExists(filepath) Then
                    Try
                        My.Computer.FileSystem.DeleteFile(filepath)
                    Catch ex As Exception
                        MsgBox("مشکلی در حذف یادداشت به وجود آمده است." & ControlChars.CrLf & _
                               "این مشکل می تواند به این علت باشد که فایل یادداشت در برنامه دیگری در حال استفاده است.", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
                    End Try
                End If
                Dim parentnode As TreeNode = TreeViewFile.SelectedNode.Parent
                ' Cascading check: a day that is its month's only day removes the month, or the
                ' year too when that month is the year's only one; deleting 1402-5-12 as the sole
                ' memo of 1402 removes the 1402 node.
                If parentnode.Nodes.Count = 1 Then
                    If parentnode.Parent.Nodes.Count = 1 Then
                        parentnode.Parent.Remove()
                    Else
                        parentnode.Remove()
                    End If
                Else
                    TreeViewFile.SelectedNode.Remove()
                End If
                txtMemories.Text = ""
            End If
        End If
        ' Runs after any answer, including No; rewriting from an unchanged tree reproduces the
        ' same dates.
        SaveTreeViewList()
    End Sub

    ''' <summary>
    ''' An existing file for the target date is loaded for editing; otherwise a prompt text is shown
    ''' selected, so the first keystroke replaces it.
    ''' </summary>
    Public Sub GotoNewMemoPanel()
        panelShowAllMemo.Visible = False
        panelNewMemo.Visible = True
        ' Same unpadded year-month-day.jcl name that btnNewMemoSave_Click writes.
        Dim filepath As String = strPath & NewMemoYear.ToString & "-" & NewMemoMonth.ToString & "-" & NewMemoDay.ToString & ".jcl"
        If My.Computer.FileSystem.FileExists(filepath) Then
            Me.Text = "ویرایش یادداشت نوشته شده در تاریخ " & NewMemoDay.ToString & " " & ShamsiDate.Months_Name(NewMemoMonth) & " ماه " & NewMemoYear.ToString
            txtNewMemoData.Text = My.Computer.FileSystem.ReadAllText(filepath)
            txtNewMemoData.Focus()
        Else
            Me.Text = "ثبت یادداشت جدید در تاریخ " & NewMemoDay.ToString & " " & ShamsiDate.Months_Name(NewMemoMonth) & " ماه " & NewMemoYear.ToString
            txtNewMemoData.Text = "یادداشت خود را وارد نمایید."
            txtNewMemoData.SelectAll()
            txtNewMemoData.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Reloads the tree from the index and walks down to the target date as far as it exists,
    ''' leaving the deepest matching year, month or day node selected.
    ''' </summary>
    Public Sub GotoShowAllMemoPanel()
        Me.Text = "همه یادداشتهای نوشته شده بر اساس تاریخ ثبت"
        LoadTreeViewList()
        panelNewMemo.Visible = False
        panelShowAllMemo.Visible = True
        If TreeViewFile.Nodes.ContainsKey(NewMemoYear.ToString) Then
            TreeViewFile.SelectedNode = TreeViewFile.Nodes(NewMemoYear.ToString)
            If TreeViewFile.SelectedNode.Nodes.ContainsKey(NewMemoYear.ToString & "-" & NewMemoMonth.ToString) Then
                TreeViewFile.SelectedNode = TreeViewFile.Nodes(NewMemoYear.ToString).Nodes(NewMemoYear.ToString & "-" & NewMemoMonth.ToString)
                If TreeViewFile.SelectedNode.Nodes.ContainsKey(NewMemoYear.ToString & "-" & NewMemoMonth.ToString & "-" & NewMemoDay.ToString) Then
                    txtMemories.Focus()
                    ' Selecting the day node raises AfterSelect, which loads that memo into
                    ' txtMemories.
                    TreeViewFile.SelectedNode = TreeViewFile.Nodes(NewMemoYear.ToString).Nodes(NewMemoYear.ToString & "-" & NewMemoMonth.ToString).Nodes(NewMemoYear.ToString & "-" & NewMemoMonth.ToString & "-" & NewMemoDay.ToString)
                End If
            End If
        End If
    End Sub

    Private Sub frmMemories_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose(True)
        GC.Collect()
    End Sub

    Private Sub frmMemories_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Tells the main form, on closing, that memos were saved or deleted during this session.
        If MemoChanged Then frmMainForm.AfterCloseOptions("Memo")
        ' Disposes the form's controls and their direct children, two levels deep.
        For Each ctl1 As Control In Me.Controls
            For Each ctl2 As Control In ctl1.Controls
                ctl2.Dispose()
            Next
            ctl1.Dispose()
        Next
        Me.Dispose(True)
        GC.Collect()
    End Sub

    Private Sub frmMemories_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Memo paths are formed by appending a file name directly to this value.
        strPath = Functions.GetMeMemoFolder()
        ' Nodes are ordered by NodeSorter, and SaveTreeViewList writes the index in that displayed
        ' order.
        TreeViewFile.TreeViewNodeSorter = New NodeSorter
        MemoChanged = False
    End Sub

    ''' <summary>
    ''' Shared by both save buttons, which are told apart by Button.Name.
    ''' </summary>
    Private Sub btnNewMemoSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewMemoSave.Click, btnNewMemoSaveShowAllMemo.Click
        strFilePath = Functions.GetMeMemoDataFile()
        Dim SelectedNodeText As String = NewMemoYear.ToString & "-" & NewMemoMonth.ToString & "-" & NewMemoDay.ToString
        Dim filepath As String = strPath & NewMemoYear.ToString & "-" & NewMemoMonth.ToString & "-" & NewMemoDay.ToString & ".jcl"
        ' Appending may repeat a date already in the index; both branches below reload the tree
        ' and rewrite the index, which collapses such repeats.
        My.Computer.FileSystem.WriteAllText(strFilePath, SelectedNodeText & ControlChars.CrLf, True)
        My.Computer.FileSystem.WriteAllText(filepath, txtNewMemoData.Text, False)
        MemoChanged = True
        ' Plain save rebuilds the index and closes; the other button reloads the tree inside
        ' GotoShowAllMemoPanel, which selects the saved day, before the index is rewritten.
        If DirectCast(sender, System.Windows.Forms.Button).Name = "btnNewMemoSave" Then
            LoadTreeViewList()
            SaveTreeViewList()
            Me.Close()
        ElseIf DirectCast(sender, System.Windows.Forms.Button).Name = "btnNewMemoSaveShowAllMemo" Then
            GotoShowAllMemoPanel()
            SaveTreeViewList()
        End If
    End Sub

    Private Sub TreeViewFile_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeViewFile.AfterSelect
        ' A day node shows its file; if the file is missing an empty one is created, so the day
        ' then has a file on disk. Year and month nodes only show a hint to pick a child.
        If TreeViewFile.SelectedNode.Level = 2 Then
            strFilePath = strPath & TreeViewFile.SelectedNode.FullPath & ".jcl"
            If My.Computer.FileSystem.FileExists(strFilePath) Then
                txtMemories.Text = My.Computer.FileSystem.ReadAllText(strFilePath)
            Else
                txtMemories.Text = ""
                My.Computer.FileSystem.WriteAllText(strFilePath, "", False)
            End If
        ElseIf TreeViewFile.SelectedNode.Level = 1 Then
            txtMemories.Text = "برای نمایش یادداشتهای مربوط به این ماه روی زیرشاخه ها کلیک نمایید."
        ElseIf TreeViewFile.SelectedNode.Level = 0 Then
            txtMemories.Text = "برای نمایش یادداشتهای مربوط به این سال روی زیرشاخه ها کلیک نمایید."
        End If
    End Sub

    Private Sub btnMemoDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMemoDelete.Click
        Call DeleteMemo()
    End Sub

    ''' <summary>
    ''' Writes the text box over the selected day's file; with a year or month node selected, or
    ''' nothing selected, it does nothing.
    ''' </summary>
    Private Sub btnMemoSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMemoSave.Click
        If TreeViewFile.SelectedNode Is Nothing Then Exit Sub
        If TreeViewFile.SelectedNode.Level = 2 Then
            strFilePath = strPath & TreeViewFile.SelectedNode.FullPath & ".jcl"
            My.Computer.FileSystem.WriteAllText(strFilePath, txtMemories.Text, False)
            MemoChanged = True
        End If
    End Sub

End Class
