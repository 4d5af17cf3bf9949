''' <summary>
''' Registration, help and purchase calls used by the main form.
''' </summary>
Public Module GlobalClass
    Public Sub ShowRegistrationForm(ByVal registrationForm As Form)
        registrationForm.ShowDialog()
    End Sub

    Public Sub Help()
        OpenPage(My.Settings.HelpUrl)
    End Sub

    Public Sub Buy()
        OpenPage(My.Settings.BuyUrl)
    End Sub

    ''' <summary>
    ''' Opens the page in the default browser, through xdg-open where the system is not Windows. A
    ''' relative address names a page beside the program.
    ''' </summary>
    Private Sub OpenPage(ByVal address As String)
        Dim page = New Uri(New Uri(AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c, "\"c) & "/"), address).AbsoluteUri
        If Environment.OSVersion.Platform = PlatformID.Unix Then Process.Start("xdg-open", page) Else Process.Start(page)
    End Sub

    ''' <summary>
    ''' Asks the licence server to release this computer: 1 when it does, else 0.
    ''' </summary>
    Public Function De_RegisterME() As Integer
        If LicenceServer.Release() Then Return 1
        Return 0
    End Function
End Module
