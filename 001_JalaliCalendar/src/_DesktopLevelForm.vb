''' <summary>
''' A form that can be kept under all other windows, as frmDate's "under all windows" level asks:
''' while DesktopAttached is True the window is sent to the bottom, also each time it is shown or
''' activated.
''' </summary>
Public Class _DesktopLevelForm
    Inherits Form

    Private m_DesktopAttached As Boolean

    Public Property DesktopAttached() As Boolean
        Get
            Return m_DesktopAttached
        End Get
        Set(ByVal value As Boolean)
            m_DesktopAttached = value
            If value AndAlso IsHandleCreated Then SendToBack()
        End Set
    End Property

    Protected Overrides Sub OnShown(ByVal e As EventArgs)
        MyBase.OnShown(e)
        If m_DesktopAttached Then SendToBack()
    End Sub

    Protected Overrides Sub OnActivated(ByVal e As EventArgs)
        MyBase.OnActivated(e)
        If m_DesktopAttached Then SendToBack()
    End Sub
End Class
