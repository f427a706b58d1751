''' <summary>
''' The program's activation state. Registered checks a key and records the result that
''' IsRegistered reports. No rule for a valid key is known, so every key is refused and the program
''' runs unregistered.
''' </summary>
Module Registration

    Private m_IsRegistered As Boolean

    Public Function Registered(ByVal key As String) As Boolean
        m_IsRegistered = False
        Return m_IsRegistered
    End Function

    Public Function IsRegistered() As Boolean
        Return m_IsRegistered
    End Function

End Module
