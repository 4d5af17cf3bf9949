''' <summary>
''' State shared by the forms. IsRegistered turns True only when the licence server accepts an
''' activation key.
''' </summary>
Public Module GlobalVariables
    Public IsRegistered As Boolean = False
End Module
