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
    Private ReadOnly FirstSeen As New Dictionary(Of Form, Date)
    Private ReadOnly Noted As New HashSet(Of Form)
    Private Program As frmMain
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private uiThread As Thread
    Private Hung As ManualResetEventSlim

    ''' <summary>Runs the job on the forms' thread, answering its dialogs with the replies given.</summary>
    Public Sub Run(ByVal job As Action, ByVal ParamArray replyList As Action(Of Form)())
        If Hung IsNot Nothing AndAlso Not Hung.IsSet Then Throw New TimeoutException("The forms' thread is still held by an earlier job that did not end")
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
        If Not done.Wait(TimeSpan.FromSeconds(90)) Then
            ' Closes what is left open, so that the next test finds the forms' thread free.
            For Each window In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                window.BeginInvoke(New Action(AddressOf window.Close))
            Next
            If Not done.Wait(TimeSpan.FromSeconds(10)) Then Hung = done
            Throw New TimeoutException("The job did not end; dialogs shown: " & String.Join(" | ", Shown))
        End If
        WhileProgress = Nothing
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
        AddHandler Application.Idle, Sub() AnswerDialogs()
        Application.AddMessageFilter(New ProgressWatch)
        timer.Start()
        For Each job In Work.GetConsumingEnumerable()
            job()
        Next
    End Sub

    ''' <summary>Polled while a progress window is open, until it returns True.</summary>
    Public WhileProgress As Func(Of Form, Boolean)

    Private Sub AnswerDialogs()
        For Each dialog In Application.OpenForms.Cast(Of Form)().ToList()
            If Not dialog.Visible OrElse Not dialog.Modal Then
                Answered.Remove(dialog)
                FirstSeen.Remove(dialog)
            ElseIf Not FirstSeen.ContainsKey(dialog) Then
                FirstSeen(dialog) = Date.Now
                AddHandler dialog.VisibleChanged, AddressOf Hidden
            ElseIf (Date.Now - FirstSeen(dialog)).TotalMilliseconds < 50 Then
                ' A dialog is answered once its own message loop runs.
            ElseIf TypeOf dialog Is frmprocessing OrElse TypeOf dialog Is frmProcess Then
                Progress(dialog)
            ElseIf Answered.Add(dialog) Then
                Dim reply As Action(Of Form) = Nothing
                SyncLock Replies
                    Shown.Add(TextOf(dialog))
                    If Replies.Count > 0 Then reply = Replies.Dequeue()
                End SyncLock
                If reply Is Nothing Then reply = Sub(f) f.DialogResult = DialogResult.Cancel
                Dim guarded As Action(Of Form) = Sub(f)
                                                     Try
                                                         reply(f)
                                                     Catch ex As Exception
                                                         Shown.Add("Reply failed: " & ex.Message)
                                                         f.DialogResult = DialogResult.Cancel
                                                     End Try
                                                 End Sub
                If dialog.InvokeRequired Then dialog.BeginInvoke(guarded, dialog) Else guarded(dialog)
            End If
        Next
    End Sub

    ''' <summary>Notes a progress window the first time it is seen open, and polls WhileProgress.</summary>
    Private Sub Progress(ByVal window As Form)
        If Answered.Add(window) Then
            AddHandler window.VisibleChanged, AddressOf Hidden
            SyncLock Replies
                Shown.Add(window.Text)
            End SyncLock
        End If
        If WhileProgress IsNot Nothing AndAlso window.Visible AndAlso WhileProgress(window) Then WhileProgress = Nothing
    End Sub

    ''' <summary>Sees each message of the forms' thread, so even a progress window that closes at once is noted.</summary>
    Private Class ProgressWatch
        Implements IMessageFilter

        Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            ' Mono calls the filters from every thread's message loop, such as a save dialog's own
            ' thread; only the forms' thread may look at the forms and the harness's sets.
            If Thread.CurrentThread IsNot uiThread Then Return False
            For Each window In Application.OpenForms.Cast(Of Form)().ToList()
                If TypeOf window Is frmprocessing OrElse TypeOf window Is frmProcess Then Progress(window)
            Next
            ' The main window's own progress fields, as a window may close before it is listed open.
            If Program Is Nothing Then Return False
            For Each name In {"frmP", "frmpro"}
                Dim window = CType(GetType(frmMain).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Program), Form)
                If window IsNot Nothing AndAlso window.IsHandleCreated AndAlso Noted.Add(window) Then Progress(window)
            Next
            Return False
        End Function
    End Class

    ''' <summary>Forgets a dialog once it closes, as the program may show it again.</summary>
    Private Sub Hidden(ByVal sender As Object, ByVal e As EventArgs)
        Dim dialog = CType(sender, Form)
        If dialog.Visible Then Return
        RemoveHandler dialog.VisibleChanged, AddressOf Hidden
        Answered.Remove(dialog)
        FirstSeen.Remove(dialog)
    End Sub

    ''' <summary>A message box's text, or a dialog's caption.</summary>
    Private Function TextOf(ByVal dialog As Form) As String
        Dim message = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return If(message Is Nothing, dialog.Text, CStr(message.GetValue(dialog)))
    End Function

    ''' <summary>Answers a message box or closes a dialog with the given result.</summary>
    Public Function Press(ByVal result As DialogResult) As Action(Of Form)
        Return Sub(f)
                   Dim button = f.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.DialogResult = result OrElse b.Text.Replace("&", "") = result.ToString())
                   If button IsNot Nothing Then button.PerformClick() Else f.DialogResult = result
               End Sub
    End Function

    ''' <summary>Acts on a dialog of the program's own.</summary>
    Public Function Use(Of T As Form)(ByVal act As Action(Of T)) As Action(Of Form)
        Return Sub(f) act(CType(f, T))
    End Function

    ''' <summary>Chooses files in a file dialog, as a user types them in its name box.</summary>
    Public Function ChooseFiles(ByVal ParamArray paths As String()) As Action(Of Form)
        Return Sub(f)
                   Dim dialog = DialogOf(f)
                   Dim field = Function(name As String) GetType(FileDialog).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)
                   CType(field("fileNameComboBox"), ComboBox).Text = If(paths.Length = 1, paths(0), String.Join(" ", paths.Select(Function(p) """" & p & """")))
                   CType(field("openSaveButton"), Button).PerformClick()
               End Sub
    End Function

    ''' <summary>Chooses a folder in a folder dialog.</summary>
    Public Function ChooseFolder(ByVal folder As String) As Action(Of Form)
        Return Sub(f)
                   GetType(FolderBrowserDialog).GetField("selectedPath", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(DialogOf(f), folder)
                   f.DialogResult = DialogResult.OK
               End Sub
    End Function

    ''' <summary>The common dialog that shows the given window.</summary>
    Private Function DialogOf(ByVal window As Form) As CommonDialog
        Dim type = window.GetType()
        While type IsNot Nothing
            For Each field In type.GetFields(BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.DeclaredOnly)
                If TypeOf field.GetValue(window) Is CommonDialog Then Return CType(field.GetValue(window), CommonDialog)
            Next
            type = type.BaseType
        End While
        Throw New InvalidOperationException("Not a common dialog: " & window.Text)
    End Function

    ''' <summary>A new main window, made and loaded as the program's start makes it.</summary>
    Public Function StartProgram(Optional ByVal registered As Boolean = False) As frmMain
        Dim forms = Global.Email_Extractor_Files_5.My.MyProject.Forms
        For Each form In forms.GetType().GetProperties().Where(Function(p) p.CanWrite)
            form.SetValue(forms, Nothing)
        Next
        GlobalVariables.IsRegistered = registered
        frmSearch_load.dir = ""
        Dim app As New Global.Email_Extractor_Files_5.My.MyApplication
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
        GetType(Global.Email_Extractor_Files_5.My.MyApplication).GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Dim main = CType(GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase).GetProperty("MainForm", flags Or BindingFlags.Public).GetValue(app), frmMain)
        Program = main
        main.Show()
        Settle()
        Return main
    End Function
End Module

''' <summary>Reaches the program's controls and lists by name, as a user finds them on screen.</summary>
Public Module Screen
    ''' <summary>Clicks the button, menu item or toolbar button of that name.</summary>
    Public Sub Click(ByVal form As Form, ByVal name As String)
        Dim target = Member(form, name)
        If TypeOf target Is ToolStripItem Then CType(target, ToolStripItem).PerformClick() Else CType(target, Button).PerformClick()
    End Sub

    Public Function Member(ByVal form As Form, ByVal name As String) As Object
        Return form.GetType().GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).GetValue(form)
    End Function

    Public Sub Tick(ByVal form As Form, ByVal name As String, ByVal checked As Boolean)
        CType(Member(form, name), CheckBox).Checked = checked
    End Sub

    ''' <summary>The text of one column of every row.</summary>
    Public Function Column(ByVal list As ListView, ByVal index As Integer) As String()
        Return list.Items.Cast(Of ListViewItem)().Select(Function(row) If(row.SubItems.Count > index, row.SubItems(index).Text, "")).ToArray()
    End Function
End Module
