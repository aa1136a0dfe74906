Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs the program on one thread of its own, as Windows Forms wants: starts it once as
''' My.MyApplication does, and answers its modal dialogs with the replies a test has queued
''' (Cancel where none is queued). The explorer and control programs it starts are recorded.
''' </summary>
Public Class Ui
    Private Shared ReadOnly work As New BlockingCollection(Of Action)
    Private Shared ReadOnly replies As New Queue(Of Action(Of Form))
    Private Shared ReadOnly answered As New Dictionary(Of Form, Date)
    Private Shared started As Boolean
    Private Shared programThread As Thread

    ''' <summary>The texts of the dialogs answered, in order.</summary>
    Public Shared ReadOnly Dialogs As New List(Of String)
    ''' <summary>For each change of the splash's progress text, whether the program's thread made it.</summary>
    Public Shared ReadOnly ProgressOnProgramThread As New List(Of Boolean)
    Public Shared ReadOnly Scratch As String = Path.Combine(Path.GetTempPath(), "ara-tests-" & Process.GetCurrentProcess().Id)
    Public Shared ReadOnly Recent As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "/Microsoft/Windows/Recent"
    Public Shared ReadOnly Launched As String = Path.Combine(Scratch, "launched.log")

    Public Shared ReadOnly Property MainForm As Main
        Get
            Return My.MyProject.Forms.Main
        End Get
    End Property

    ''' <summary>Runs the action on the program's thread and waits for it.</summary>
    Public Shared Sub Run(action As Action)
        SyncLock replies
            If Not started Then
                started = True
                programThread = New Thread(AddressOf Pump) With {.IsBackground = True}
                programThread.SetApartmentState(ApartmentState.STA)
                programThread.Start()
                Post(AddressOf StartProgram)
            End If
            replies.Clear()
        End SyncLock
        Post(AddressOf Reset)
        Post(action)
    End Sub

    Private Shared Sub Post(action As Action)
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim
        work.Add(Sub()
                     Try
                         action()
                     Catch ex As Exception
                         failure = ex
                     End Try
                     done.Set()
                 End Sub)
        If Not done.Wait(TimeSpan.FromSeconds(30)) Then Throw New TimeoutException("the program's thread did not answer")
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Private Shared Sub Pump()
        Dim answer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler answer.Tick, AddressOf AnswerDialogs
        answer.Start()
        For Each action As Action In work.GetConsumingEnumerable()
            action()
        Next
    End Sub

    ''' <summary>Ends the program's thread, so that Mono has no thread to abort when the runner exits.</summary>
    Public Shared Sub Shutdown()
        If programThread Is Nothing Then Exit Sub
        Post(Sub()
                 MainForm.ni.Visible = False
                 For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                     f.Dispose()
                 Next
             End Sub)
        work.CompleteAdding()
        programThread.Join(5000)
    End Sub

    ''' <summary>As My.MyApplication: its Startup handler, the splash, then the main form.</summary>
    Private Shared Sub StartProgram()
        Directory.CreateDirectory(Recent)
        Dim bin As String = Path.Combine(Scratch, "bin")
        Directory.CreateDirectory(bin)
        For Each program As String In {"explorer", "control"}
            File.WriteAllText(Path.Combine(bin, program), "#!/bin/sh" & vbLf & "echo """ & program & " $*"" >> """ & Launched & """" & vbLf)
            Process.Start("chmod", "+x """ & Path.Combine(bin, program) & """").WaitForExit()
        Next
        Environment.SetEnvironmentVariable("PATH", bin & ":" & Environment.GetEnvironmentVariable("PATH"))
        ' The version check goes to this machine, where nothing listens unless a test serves it.
        My.MySettings.Default.u_ver = "http://127.0.0.1:" & FreePort() & "/latestver.txt"
        Startup()
        Dim splash As Splash = My.MyProject.Forms.Splash
        AddHandler splash.lProgress.TextChanged, Sub() ProgressOnProgramThread.Add(Thread.CurrentThread Is programThread)
        splash.Show()
        Wait(300)
        splash.Hide()
        MainForm.Show()
        Wait(1500)
    End Sub

    ''' <summary>Every test starts from the whole list, nothing selected.</summary>
    Private Shared Sub Reset()
        MainForm.tbFilter.Text = ""
        For Each box As CheckBox In MainForm.pFilter.Controls.OfType(Of CheckBox)
            box.Checked = True
        Next
        MainForm.tlv.SelectedItems.Clear()
        ' Under Mono a dialog form closed once does not show again: each test has a new Options.
        My.MyProject.Forms.Options = Nothing
    End Sub

    Public Shared Sub Startup()
        Dim app As Object = My.MyProject.Application
        app.GetType().GetMethod("Me_Startup", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app,
            {app, New ApplicationServices.StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)(New String() {}))})
    End Sub

    Public Shared Function FreePort() As Integer
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        FreePort = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
    End Function

    ''' <summary>Lets the program's thread handle its messages and timers for a while.</summary>
    Public Shared Sub Wait(ms As Integer)
        Dim until As Date = Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While Now < until
    End Sub

    ''' <summary>Queues the replies to the next dialogs.</summary>
    Public Shared Sub Reply(ParamArray answers As Action(Of Form)())
        SyncLock replies
            For Each a As Action(Of Form) In answers
                replies.Enqueue(a)
            Next
        End SyncLock
    End Sub

    Public Shared Function Press(result As DialogResult) As Action(Of Form)
        Return Sub(f) f.DialogResult = result
    End Function

    ''' <summary>Types the text into an input box and presses OK.</summary>
    Public Shared Function Enter(text As String) As Action(Of Form)
        Return Sub(f)
                   f.Controls.OfType(Of TextBox).First().Text = text
                   f.DialogResult = DialogResult.OK
               End Sub
    End Function

    ''' <summary>Picks the folder in a folder browser and presses OK.</summary>
    Public Shared Function Pick(folder As String) As Action(Of Form)
        Return Sub(f)
                   Dim owner As Object = f.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.FlattenHierarchy).GetValue(f)
                   CType(owner, FolderBrowserDialog).SelectedPath = folder
                   f.DialogResult = DialogResult.OK
               End Sub
    End Function

    ''' <summary>Types the file's path into a file dialog and presses Open.</summary>
    Public Shared Function Open(file As String) As Action(Of Form)
        Return Sub(f)
                   Dim flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
                   Dim owner As Object = f.GetType().GetField("owner", flags Or BindingFlags.FlattenHierarchy).GetValue(f)
                   CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(owner), ComboBox).Text = file
                   GetType(FileDialog).GetMethod("OnClickOpenSaveButton", flags).Invoke(owner, {owner, EventArgs.Empty})
               End Sub
    End Function

    Private Shared Sub AnswerDialogs(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal AndAlso f.Visible AndAlso answered.ContainsKey(f) AndAlso Now - answered(f) > TimeSpan.FromSeconds(5) Then
                ' A reply that left its dialog open: close it, so the next tests can run.
                Dialogs.Add("left open: " & f.Text)
                f.Close()
            End If
            If f.Modal AndAlso f.Visible AndAlso Not answered.ContainsKey(f) Then
                answered(f) = Now
                Dim textField As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Dialogs.Add(If(textField IsNot Nothing, CStr(textField.GetValue(f)),
                    f.Text & " " & String.Join(" ", f.Controls.OfType(Of Label).Select(Function(l) l.Text))))
                Dim answer As Action(Of Form) = Press(DialogResult.Cancel)
                SyncLock replies
                    If replies.Count > 0 Then answer = replies.Dequeue()
                End SyncLock
                ' Run from the dialog's own loop, so a dialog that this reply opens is answered too.
                f.BeginInvoke(New Action(Sub()
                                             Try
                                                 ' A dialog that has only just opened resets its result: let it settle first.
                                                 Wait(150)
                                                 answer(f)
                                             Catch ex As Exception
                                                 Dialogs.Add("reply failed: " & ex.Message)
                                                 f.DialogResult = DialogResult.Cancel
                                             End Try
                                         End Sub))
            End If
        Next
    End Sub

    ''' <summary>Raises a protected event method, as the user's action would.</summary>
    Public Shared Sub Raise(target As Object, method As String, ParamArray args As Object())
        Dim t As System.Type = target.GetType()
        Dim m As MethodInfo = Nothing
        While m Is Nothing AndAlso t IsNot Nothing
            m = t.GetMethods(BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly).
                FirstOrDefault(Function(x) x.Name = method AndAlso x.GetParameters().Length = args.Length)
            t = t.BaseType
        End While
        m.Invoke(target, args)
        Wait(100)
    End Sub

    ''' <summary>Chooses a menu item, as a click on it does.</summary>
    Public Shared Sub Choose(item As ToolStripItem)
        If TypeOf item.OwnerItem Is ToolStripDropDownItem Then
            Raise(item.OwnerItem, "OnDropDownItemClicked", New ToolStripItemClickedEventArgs(item))
        Else
            Raise(item.Owner, "OnItemClicked", New ToolStripItemClickedEventArgs(item))
        End If
    End Sub

    Public Shared Sub Click(c As Control)
        Raise(c, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>The programs the explorer and control stand-ins were asked to open, and forgets them.</summary>
    Public Shared Function TakeLaunched() As String
        Wait(300)
        If Not File.Exists(Launched) Then Return String.Empty
        TakeLaunched = File.ReadAllText(Launched)
        File.Delete(Launched)
    End Function

    ''' <summary>Writes a shortcut in the Shell Link format whose LinkInfo holds the target's path.</summary>
    Public Shared Function Shortcut(target As String) As String
        Dim lnk As String = Path.Combine(Recent, Path.GetFileName(Path.GetDirectoryName(target)) & "-" & Path.GetFileName(target) & ".lnk")
        Dim pathBytes As Byte() = Text.Encoding.UTF8.GetBytes(target & vbNullChar)
        Using w As New BinaryWriter(File.Create(lnk))
            w.Write(&H4C) : w.Write(New Byte(15) {}) : w.Write(2) ' header size, class id, HasLinkInfo
            w.Write(New Byte(&H4C - 24 - 1) {})
            Dim volume As Byte() = {17, 0, 0, 0, 3, 0, 0, 0, 0, 0, 0, 0, 16, 0, 0, 0, 0}
            Dim baseOffset As Integer = &H1C + volume.Length
            w.Write(baseOffset + pathBytes.Length + 1) : w.Write(&H1C) : w.Write(1) : w.Write(&H1C)
            w.Write(baseOffset) : w.Write(0) : w.Write(baseOffset + pathBytes.Length)
            w.Write(volume) : w.Write(pathBytes) : w.Write(CByte(0))
        End Using
        Return lnk
    End Function

    Public Shared Function Item(filePath As String) As ListViewItem
        Return MainForm.tlv.Items(filePath.ToLower)
    End Function

    Public Shared Sub Refresh()
        Click(MainForm.lRefresh)
    End Sub
End Class
