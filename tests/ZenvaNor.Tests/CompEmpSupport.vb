Imports ZenvaNor

' Set-up shared by the company, employee and conversion tests: the program's start-up folder, a
' company opened the way MdiMain opens one, and a reply to every message the program shows while a
' job runs (so an unexpected error message is seen by the test, not left waiting for a click).
Module CompEmpSupport

    ''' <summary>What MdiMain's Load sets before any company work: the program folder and what compdata.nma holds.</summary>
    Public Sub StartProgram()
        Variables.AppDir = AppDomain.CurrentDomain.BaseDirectory.TrimEnd(IO.Path.DirectorySeparatorChar) & IO.Path.DirectorySeparatorChar
        FilesDef.ReadCompanyDefaults()
        Variables.FlagStart = False
        Variables.answer = 0
    End Sub

    ''' <summary>Opens the tenant's company as MdiMain.OpenExistingDatabase does.</summary>
    Public Sub OpenCompany(db As String)
        StartProgram()
        Variables.UCom = db
        ZenvaNor.My.MyProject.Forms.MdiMain.OpenExistingDatabase()
        Assert.True(Variables.CompOn, "the company did not open")
    End Sub

    ''' <summary>
    ''' While it runs, every message dialog of the program (both parts' ErrMsgDialog and RenvoDor, and
    ''' MsgBox) is noted in seen as "MsgId" (ErrMsgDialog) or "Type: text", and answered: the first
    ''' visible button whose caption is one of captions, else its first button. A caption written
    ''' "MsgId=Caption" is used only for that message (and then before the others).
    ''' </summary>
    Public Function Reply(seen As List(Of String), ParamArray captions() As String) As IDisposable
        Dim Tick As New System.Windows.Forms.Timer() With {.Interval = 100}
        AddHandler Tick.Tick,
            Sub()
                For Each F As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If Not F.Visible OrElse F.IsDisposed Then Continue For
                    Dim Name As String = F.GetType().Name
                    If Name <> "ErrMsgDialog" AndAlso Name <> "RenvoDor" AndAlso Not Name.Contains("MessageBox") Then Continue For
                    Dim Wanted As String() = captions.Where(Function(C) Not C.Contains("=")).ToArray()
                    If Name = "ErrMsgDialog" Then
                        Dim Id As String = If(F.GetType().Assembly Is GetType(ConvertUtility.ConvertScr).Assembly, ConvertUtility.Variables.MsgId, Variables.MsgId)
                        seen.Add(Id)
                        Dim Own = captions.Where(Function(C) C.StartsWith(Id & "=")).Select(Function(C) C.Substring(Id.Length + 1)).ToArray()
                        If Own.Length > 0 Then Wanted = Own
                    Else
                        seen.Add(Name & ": " & String.Join(" ", AllControls(F).OfType(Of Label)().Select(Function(L) L.Text)))
                    End If
                    Dim Buttons = AllControls(F).OfType(Of ButtonBase)().Where(Function(B) B.Visible AndAlso B.Enabled).OrderBy(Function(B) B.Name).ToList()
                    Dim Pick = Buttons.FirstOrDefault(Function(B) Wanted.Contains(B.Text.Trim()))
                    If Pick Is Nothing Then Pick = Buttons.FirstOrDefault(Function(B) B.Name = "FirstButton" OrElse B.Name = "bt0")
                    If Pick Is Nothing Then Pick = Buttons.FirstOrDefault()
                    If Pick IsNot Nothing Then
                        CType(Pick, Object).PerformClick()
                    Else
                        F.Close()
                    End If
                Next
            End Sub
        Tick.Start()
        Return Tick
    End Function

    Private Iterator Function AllControls(parent As Control) As IEnumerable(Of Control)
        For Each C As Control In parent.Controls
            Yield C
            For Each D In AllControls(C)
                Yield D
            Next
        Next
    End Function

    Public Function NewId() As String
        Return Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function

End Module
