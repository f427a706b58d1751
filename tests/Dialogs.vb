Imports System.Reflection

''' <summary>
''' Answers the message boxes that a form opens while a test runs, as a user would click them,
''' and keeps their texts. Mono's message box is a form of type MessageBoxForm.
''' </summary>
Friend Class Dialogs
    Implements IDisposable

    Public ReadOnly Texts As New List(Of String)
    Private ReadOnly answer As DialogResult
    Private ReadOnly choice As String
    Private WithEvents tmr As New Timer With {.Interval = 30}

    ''' <param name="choice">the folder or file that a folder or file dialog is answered with</param>
    Public Sub New(Optional answer As DialogResult = DialogResult.OK, Optional choice As String = Nothing)
        Me.answer = answer
        Me.choice = choice
        tmr.Start()
    End Sub

    Private Sub tmr_Tick(sender As Object, e As EventArgs) Handles tmr.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Texts.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = answer
            ElseIf f.GetType().Name = "DialogForm" Then
                Dim owner = f.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                If TypeOf owner Is FileDialog Then
                    ' Typed into the file name box and opened, as a user does.
                    CType(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(owner), ComboBox).Text = choice
                    CType(GetType(FileDialog).GetField("openSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(owner), Button).PerformClick()
                Else
                    owner.GetType().GetField("selectedPath", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(owner, choice)
                    f.DialogResult = DialogResult.OK
                End If
            End If
        Next
    End Sub

    '''<summary>Raises a control's KeyDown as a key press on it does.</summary>
    Public Shared Sub PressKey(c As Control, key As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New KeyEventArgs(key)})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        tmr.Dispose()
    End Sub
End Class
