Imports System.Reflection

''' <summary>
''' Answers the message boxes that a form opens while a test runs, as a user would click them,
''' and keeps their texts. Mono's message box is a form of type MessageBoxForm.
''' </summary>
Friend Class Dialogs
    Implements IDisposable

    Public ReadOnly Texts As New List(Of String)
    Private ReadOnly answer As DialogResult
    Private WithEvents tmr As New Timer With {.Interval = 30}

    Public Sub New(Optional answer As DialogResult = DialogResult.OK)
        Me.answer = answer
        tmr.Start()
    End Sub

    Private Sub tmr_Tick(sender As Object, e As EventArgs) Handles tmr.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Texts.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = answer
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
