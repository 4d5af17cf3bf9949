Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one thread of their own and answers the modal dialogs that a job
''' opens with the test's scripted replies, in order. Every dialog's text is kept in Shown.
''' </summary>
Public Module Ui
    Public ReadOnly Shown As New List(Of String)
    Private ReadOnly Replies As New Queue(Of Action(Of Form))
    Private ReadOnly Answered As New HashSet(Of Form)
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private uiThread As Thread

    ''' <summary>Runs the job on the forms' thread, answering its dialogs with the replies given.</summary>
    Public Sub Run(ByVal job As Action, ByVal ParamArray replyList As Action(Of Form)())
        If uiThread Is Nothing Then
            uiThread = New Thread(AddressOf Pump)
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.IsBackground = True
            uiThread.Start()
        End If
        Dim done As New ManualResetEventSlim()
        Dim failure As Exception = Nothing
        Work.Add(Sub()
                     SyncLock Replies
                         Shown.Clear()
                         Replies.Clear()
                         For Each reply In replyList
                             Replies.Enqueue(reply)
                         Next
                     End SyncLock
                     Try
                         job()
                         Settle()
                     Catch ex As Exception
                         failure = ex
                     End Try
                     done.Set()
                 End Sub)
        If Not done.Wait(TimeSpan.FromSeconds(90)) Then Throw New TimeoutException("The job did not end; dialogs shown: " & String.Join(" | ", Shown))
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
        SyncLock Replies
            Assert.True(Replies.Count = 0, "Dialogs that did not appear: " & Replies.Count & "; shown: " & String.Join(" | ", Shown))
        End SyncLock
    End Sub

    ''' <summary>Lets the work that the job left queued on the forms' thread run.</summary>
    Public Sub Settle()
        For n = 1 To 20
            Application.DoEvents()
            Thread.Sleep(10)
        Next
    End Sub

    Private Sub Pump()
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub() AnswerDialogs()
        timer.Start()
        For Each job In Work.GetConsumingEnumerable()
            job()
        Next
    End Sub

    Private Sub AnswerDialogs()
        For Each dialog In Application.OpenForms.Cast(Of Form)().ToList()
            If Not dialog.Visible OrElse Not dialog.Modal Then
                Answered.Remove(dialog)
            ElseIf Not (TypeOf dialog Is frmprocessing OrElse TypeOf dialog Is frmProcess OrElse Answered.Contains(dialog)) Then
                Answered.Add(dialog)
                Dim reply As Action(Of Form) = Nothing
                SyncLock Replies
                    Shown.Add(TextOf(dialog))
                    If Replies.Count > 0 Then reply = Replies.Dequeue()
                End SyncLock
                If reply Is Nothing Then reply = Sub(f) f.DialogResult = DialogResult.Cancel
                If dialog.InvokeRequired Then dialog.BeginInvoke(reply, dialog) Else reply(dialog)
            End If
        Next
    End Sub

    ''' <summary>A message box's text, or a dialog's caption.</summary>
    Private Function TextOf(ByVal dialog As Form) As String
        Dim message = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return If(message Is Nothing, dialog.Text, CStr(message.GetValue(dialog)))
    End Function

    ''' <summary>Answers a message box or closes a dialog with the given result.</summary>
    Public Function Press(ByVal result As DialogResult) As Action(Of Form)
        Return Sub(f) f.DialogResult = result
    End Function

    ''' <summary>Acts on a dialog of the program's own.</summary>
    Public Function Use(Of T As Form)(ByVal act As Action(Of T)) As Action(Of Form)
        Return Sub(f) act(CType(f, T))
    End Function

    ''' <summary>Chooses files in a file dialog, as a user types them in its name box.</summary>
    Public Function ChooseFiles(ByVal dialog As FileDialog, ByVal ParamArray paths As String()) As Action(Of Form)
        Return Sub(f)
                   Dim field = Function(name As String) GetType(FileDialog).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)
                   CType(field("fileNameComboBox"), ComboBox).Text = String.Join(" ", paths.Select(Function(p) """" & p & """"))
                   CType(field("openSaveButton"), Button).PerformClick()
               End Sub
    End Function

    ''' <summary>Chooses a folder in a folder dialog.</summary>
    Public Function ChooseFolder(ByVal dialog As FolderBrowserDialog, ByVal folder As String) As Action(Of Form)
        Return Sub(f)
                   GetType(FolderBrowserDialog).GetField("selectedPath", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(dialog, folder)
                   f.DialogResult = DialogResult.OK
               End Sub
    End Function

    ''' <summary>A new main window, made and loaded as the program's start makes it.</summary>
    Public Function StartProgram() As frmMain
        If Global.Email_Extractor_Files_5.My.MyProject.Forms.frmMain IsNot Nothing Then Global.Email_Extractor_Files_5.My.MyProject.Forms.frmMain = Nothing
        Dim app As New Global.Email_Extractor_Files_5.My.MyApplication
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
        GetType(Global.Email_Extractor_Files_5.My.MyApplication).GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Dim main = CType(GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase).GetProperty("MainForm", flags Or BindingFlags.Public).GetValue(app), frmMain)
        main.Show()
        Settle()
        Return main
    End Function
End Module
