Imports System.Reflection

''' <summary>
''' Test helper: starts the program through its own entry point in a process of its own and ends it
''' the way a user does (File > Exit then Yes, Exit Application, or closing the window, answering
''' the question with OK), so that ExitTests can watch the process end.
''' </summary>
Module ExitDriver
    Private way As String
    Private done As Boolean

    Sub Main(ByVal args As String())
        way = args(0)
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, AddressOf Act
        timer.Start()
        GetType(Email_Extractor_Files_5.frmMain).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
        Console.WriteLine("program returned")
    End Sub

    Private Function Member(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(target)
    End Function

    Private Sub Act(ByVal sender As Object, ByVal e As EventArgs)
        Dim question = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If question IsNot Nothing Then
            Console.WriteLine("asked: " & question.Text)
            Console.Out.Flush()
            question.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
            Return
        End If
        Dim main = Application.OpenForms.OfType(Of Email_Extractor_Files_5.frmMain)().FirstOrDefault()
        If main Is Nothing OrElse done Then Return
        done = True
        ' Acts after this tick, so that the timer goes on ticking while the program asks.
        main.BeginInvoke(New Action(Of Email_Extractor_Files_5.frmMain)(AddressOf EndProgram), main)
    End Sub

    Private Sub EndProgram(ByVal main As Email_Extractor_Files_5.frmMain)
        Select Case way
            Case "yes"
                CType(Member(main, "mnuExit"), ToolStripItem).PerformClick()
                Console.WriteLine("exit panel shown: " & CType(Member(main, "panelExit"), Panel).Visible)
                Console.Out.Flush()
                CType(Member(main, "Button12"), Button).PerformClick()
            Case "exit"
                CType(Member(main, "ToolStripButton3"), ToolStripItem).PerformClick()
            Case "close"
                main.Close()
        End Select
        Console.WriteLine("still running")
    End Sub
End Module
