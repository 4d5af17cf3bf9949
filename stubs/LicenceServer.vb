' Stand-in for the vendor's licence server, which is outside the program: it refuses every
' activation key and every release of a computer, always.
Public Class LicenceServer
    ''' <summary>Sends the activation key; True only when the server accepts it.</summary>
    Public Shared Function Activate(ByVal key As String) As Boolean
        Return False
    End Function

    ''' <summary>Asks the server to release this computer; True only when it does.</summary>
    Public Shared Function Release() As Boolean
        Return False
    End Function
End Class
