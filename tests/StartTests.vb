''' <summary>
''' Starts the program the way the test harness does and checks the new main window before any file
''' is added: both counters read zero, and the menus are in their unregistered state.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartMakesTheMainWindowWithCountersAtZeroAndActivationOffered()
        Ui.Run(Sub()
                   Dim main = Ui.StartProgram()
                   ' The window that StartProgram returns must be the project's default frmMain
                   ' instance, so code reaching it through My.Forms sees the same form.
                   Assert.Same(Global.Email_Extractor_Files_5.My.MyProject.Forms.frmMain, main)
                   Assert.Equal("0", main.lblTotalEmails.Text)
                   Assert.Equal("0", main.lblTotalNumbers.Text)
                   Assert.True(main.mnuRegister.Available)
                   Assert.True(main.mnuBuyIt.Available)
                   Assert.True(main.tlsActivate.Available)
                   Assert.False(main.mnuDeactivate.Available)
               End Sub)
    End Sub
End Class
