Imports System.IO
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports ZenvaNor

' Set-up for the shell tests: the program's main window started as the program starts it (its
' default instance), shut again without ending the test host, a reply to the program's messages,
' a click on a ribbon tool, and the folders where the server stand-ins keep what they receive.
Module ShellSupport

    ''' <summary>
    ''' Shows the default MdiMain as the program's start does (its Load picks and opens the user's
    ''' company). Its Disposed handler ends the process, so it is taken off first.
    ''' </summary>
    Public Function StartShell(Optional guard As FormClosingEventHandler = Nothing) As MdiMain
        AppBaseAsInTheProgram()
        Dim F As MdiMain = Global.ZenvaNor.My.MyProject.Forms.MdiMain
        RemoveHandler F.Disposed, AddressOf F.MDIMain_Disposed
        If guard IsNot Nothing Then AddHandler F.FormClosing, guard
        F.Show()
        Application.DoEvents()
        Return F
    End Function

    ''' <summary>
    ''' The program's folder as the program sees it: its AppDomain base ends with a separator (Load
    ''' appends file names to it); the test host's base does not, so the separator is added here.
    ''' </summary>
    Public Sub AppBaseAsInTheProgram()
        Dim Base As String = AppDomain.CurrentDomain.BaseDirectory
        If Not Base.EndsWith(Path.DirectorySeparatorChar) Then
            Dim Setup = CType(GetType(AppDomain).GetProperty("SetupInformationNoCopy", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(AppDomain.CurrentDomain), AppDomainSetup)
            Setup.ApplicationBase = Base & Path.DirectorySeparatorChar
        End If
        Variables.AppDir = AppDomain.CurrentDomain.BaseDirectory
    End Sub

    ''' <summary>
    ''' While it lasts, the program's Await continuations come back to this thread's message loop, as
    ''' in the program (a WinForms thread), instead of going to the test runner's threads.
    ''' </summary>
    Public Function UiThread() As IDisposable
        Dim Before As Threading.SynchronizationContext = Threading.SynchronizationContext.Current
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Return New Undo(Sub() Threading.SynchronizationContext.SetSynchronizationContext(Before))
    End Function

    ''' <summary>
    ''' While the returned timer runs, action is done once on each form of type T that shows: a modal
    ''' form opened by an Await continuation runs its own loop above the test's, so the test acts in it
    ''' from this timer, as a user would.
    ''' </summary>
    Public Function WhenShown(Of T As Form)(action As Action(Of T)) As IDisposable
        Dim Done As New HashSet(Of Form)
        Dim Tick As New System.Windows.Forms.Timer() With {.Interval = 150}
        AddHandler Tick.Tick,
            Sub()
                For Each Shown As T In Application.OpenForms.OfType(Of T)().ToList()
                    If Shown.Visible AndAlso Done.Add(Shown) Then action(Shown)
                Next
            End Sub
        Tick.Start()
        Return Tick
    End Function

    Private Class Undo
        Implements IDisposable
        Private ReadOnly Action As Action
        Public Sub New(action As Action)
            Me.Action = action
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            Action()
        End Sub
    End Class

    ''' <summary>Closes the main window and its children; the timers and heartbeat stop with it.</summary>
    Public Sub StopShell(F As MdiMain)
        For Each Tm As System.Windows.Forms.Timer In {F.Timer1, F.Timer2, F.Timer3, F.Timer4, F.Timer5, F.Timer6, F.Timer7, F.Timer8}
            Tm.Stop()
        Next
        If Not F.IsDisposed Then F.Close()
        If Not F.IsDisposed Then F.Dispose()
        MultiUserManager.StopHeartbeat()
    End Sub

    ''' <summary>Clicks a ribbon tool by its key: its button raises the manager's ToolClick.</summary>
    Public Sub ClickTool(F As MdiMain, key As String)
        Dim Manager = CType(GetType(MdiMain).GetProperty("ToolbarStrip", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(F),
                            Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
        Dim Props = Manager.Tools(key).SharedProps
        Dim Items = CType(GetType(Infragistics.Win.UltraWinToolbars.SharedProps).GetField("Items", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Props), List(Of ToolStripItem))
        Dim Button = Items.OfType(Of ToolStripButton)().First()
        Button.PerformClick()
    End Sub

    ''' <summary>
    ''' While it runs, each message of the program (ErrMsgDialog, RenvoDor, MessageBox) is noted in
    ''' seen as its MsgId (ErrMsgDialog) or its text, and answered with the button whose caption is
    ''' one of captions, else its first button.
    ''' </summary>
    Public Function Replies(seen As List(Of String), ParamArray captions() As String) As IDisposable
        Dim Tick As New System.Windows.Forms.Timer() With {.Interval = 100}
        AddHandler Tick.Tick,
            Sub()
                For Each F As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If Not F.Visible OrElse F.IsDisposed Then Continue For
                    Dim Name As String = F.GetType().Name
                    If Name <> "ErrMsgDialog" AndAlso Name <> "RenvoDor" AndAlso Not Name.Contains("MessageBox") Then Continue For
                    Dim All = Descendants(F).ToList()
                    ' Mono's MessageBox paints its text, kept in a field, rather than showing it in a label.
                    Dim Painted = F.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    seen.Add(If(Name = "ErrMsgDialog", Variables.MsgId,
                                If(Painted IsNot Nothing, CStr(Painted.GetValue(F)), String.Join(" ", All.OfType(Of Label)().Select(Function(L) L.Text)))))
                    Dim Buttons = All.Where(Function(C) C.Visible AndAlso C.Enabled AndAlso C.GetType().GetMethod("PerformClick") IsNot Nothing).OrderBy(Function(C) C.Name).ToList()
                    Dim Pick = Buttons.FirstOrDefault(Function(B) captions.Contains(B.Text.Trim()))
                    If Pick Is Nothing Then Pick = Buttons.FirstOrDefault(Function(B) B.Name = "FirstButton" OrElse B.Name = "bt0")
                    If Pick Is Nothing Then Pick = Buttons.FirstOrDefault()
                    If Pick IsNot Nothing Then
                        Pick.GetType().GetMethod("PerformClick").Invoke(Pick, Nothing)
                    Else
                        F.Close()
                    End If
                Next
            End Sub
        Tick.Start()
        Return Tick
    End Function

    Private Iterator Function Descendants(parent As Control) As IEnumerable(Of Control)
        For Each C As Control In parent.Controls
            Yield C
            For Each D As Control In Descendants(C)
                Yield D
            Next
        Next
    End Function

    ''' <summary>The folder where the server stand-ins keep what they receive (stubs/servers/data).</summary>
    Public Function ServersData(<CallerFilePath> Optional source As String = "") As String
        Dim FromEnv As String = Environment.GetEnvironmentVariable("ZENVANOR_SERVERS_DATA")
        If Not String.IsNullOrEmpty(FromEnv) Then Return FromEnv
        Return Path.GetFullPath(Path.Combine(Path.GetDirectoryName(source), "..", "..", "stubs", "servers", "data"))
    End Function

    ''' <summary>The text of the mail the SMTP stand-in received for the address, waiting for it.</summary>
    Public Function MailTo(address As String, Optional seconds As Integer = 20) As String
        Dim Dir As String = Path.Combine(ServersData(), "mail")
        Dim Found As String = Nothing
        WaitFor(Function()
                    If Not Directory.Exists(Dir) Then Return False
                    Found = Directory.GetFiles(Dir, "*.eml").Select(Function(P) MailText(P)).
                        FirstOrDefault(Function(T) T.IndexOf(address, StringComparison.OrdinalIgnoreCase) >= 0)
                    Return Found IsNot Nothing
                End Function, seconds)
        Return Found
    End Function

    ''' <summary>A one-part message as kept: its headers and its body, decoded when base64 or quoted-printable.</summary>
    Private Function MailText(file As String) As String
        Dim Raw As String = IO.File.ReadAllText(file).Replace(vbCrLf, vbLf)
        Dim Cut As Integer = Raw.IndexOf(vbLf & vbLf)
        If Cut < 0 Then Return Raw
        Dim Head As String = Raw.Substring(0, Cut)
        Dim Body As String = Raw.Substring(Cut + 2)
        If Head.IndexOf("Content-Transfer-Encoding: base64", StringComparison.OrdinalIgnoreCase) >= 0 Then
            Body = Text.Encoding.UTF8.GetString(Convert.FromBase64String(Body.Replace(vbLf, "").Trim()))
        ElseIf Head.IndexOf("Content-Transfer-Encoding: quoted-printable", StringComparison.OrdinalIgnoreCase) >= 0 Then
            Dim Bytes As New List(Of Byte)
            Dim Joined As String = Body.Replace("=" & vbLf, "")
            Dim I As Integer = 0
            While I < Joined.Length
                If Joined(I) = "="c AndAlso I + 2 < Joined.Length Then
                    Bytes.Add(Convert.ToByte(Joined.Substring(I + 1, 2), 16))
                    I += 3
                Else
                    Bytes.AddRange(Text.Encoding.UTF8.GetBytes(Joined(I)))
                    I += 1
                End If
            End While
            Body = Text.Encoding.UTF8.GetString(Bytes.ToArray())
        End If
        Return Head & vbLf & vbLf & Body
    End Function

End Module
