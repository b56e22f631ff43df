Imports System.IO
Imports System.Net

Namespace My
Partial Class MyApplication

    Public UpdateCheckPending As Boolean = False
    Public UpdateReadyToInstall As Boolean = False

    ' --- 1. SMART SPLASH SCREEN ---
    Private CancelStartupForUpdate As Boolean = False

    Private Sub MyApplication_Startup(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

        If CancelStartupForUpdate Then
            e.Cancel = True
        Else
            ' Step 1: Standard Login Flow (Login before Splash)
            Using loginForm As New LoginScreen()
                If loginForm.ShowDialog() <> DialogResult.OK Then
                    e.Cancel = True
                    Return
                End If
            End Using

            ' Step 2: Launch Splash Screen
            Dim splash As New SplashScreen()
            splash.TopMost = True
            splash.Show()
            splash.Refresh() ' Force initial paint

            ' --- MORE RESPONSIVE CLOSING LOGIC ---
            ' We attach to the Idle event. It checks for the main form's readiness
            ' more often than a timer would, leading to a faster close.
            AddHandler System.Windows.Forms.Application.Idle, Sub(s, idleEventArgs)
                                                                  ' Return early if already disposed
                                                                  If splash.IsDisposed Then Return

                                                                  Dim mdiForm = System.Windows.Forms.Application.OpenForms.OfType(Of MdiMain)().FirstOrDefault()
                                                                  If mdiForm IsNot Nothing Then
                                                                      ' The main form exists. This is the best sign they are 'visible' in the taskbar.
                                                                      If mdiForm.Visible Then
                                                                          splash.Close()
                                                                          splash.Dispose()
                                                                      End If
                                                                  End If
                                                              End Sub

            ' Backup: Keep the icon-sync idle logic running
            AddHandler System.Windows.Forms.Application.Idle, AddressOf OnApplicationIdle
        End If
    End Sub

    ''' <summary>
    ''' Checks for an available update and processes it based on the context.
    ''' </summary>
    ''' <param name="duringSession">If True, the call is from within the app after launch (deferred install). If False, it's from startup.</param>
    ''' <returns>Returns True if a blocking update was handled; otherwise, False.</returns>
    Public Function CheckForUpdates(Optional duringSession As Boolean = False) As Boolean
        ' Base path for all updates
        Dim BASE_UPDATE_URL As String = My.Settings.FileServerUrl & "/NM27/"

        ' Reset flags for the new check
        UpdateCheckPending = False
        If duringSession Then UpdateReadyToInstall = False

        Try
            ' Set security protocol to support modern HTTPS connections
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls Or SecurityProtocolType.Tls11 Or SecurityProtocolType.Tls12

            ' --- Step 1: Check version.txt to see if an update is even available ---
            Dim versionInfoContent As String
            Using wc As New System.Net.WebClient()
                versionInfoContent = wc.DownloadString(BASE_UPDATE_URL & "version.txt")
            End Using

            If String.IsNullOrWhiteSpace(versionInfoContent) Then
                UpdateCheckPending = True
                Return False
            End If

            ' Parse the version info from the first line of version.txt
            ' Format: VERSION|SIZE (e.g., "20.11.06.1|154831104")
            Dim versionParts = versionInfoContent.Trim().Split({"|"c}, StringSplitOptions.None)
            Dim serverVersion = New Version(versionParts(0).Trim())
            Dim currentVersion = New Version(System.Windows.Forms.Application.ProductVersion)

            ' --- Step 2: Compare versions. If server version is not newer, exit. ---
            If serverVersion <= currentVersion Then
                Return False ' App is up-to-date.
            End If

            ' --- Step 3: Define paths for the FIXED update package ---
            Const UPDATE_PACKAGE_NAME = "nmpr2027update.exe"
            Dim patchDir = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Patches")
            Dim patchPath As String = Path.Combine(patchDir, UPDATE_PACKAGE_NAME)

            ' Download to a temporary file first to prevent corruption if download fails
            Dim tempPatchFileName = patchPath & ".tmp"

            ' --- Step 4: SMARTER DOWNLOAD LOGIC ---
            ' We always just overwrite the file. The download only proceeds if a new,
            ' higher version was found, guaranteeing we get the latest package.
            If Not Directory.Exists(patchDir) Then Directory.CreateDirectory(patchDir)

            Try
                If File.Exists(tempPatchFileName) Then File.Delete(tempPatchFileName)

                Using wc As New System.Net.WebClient()
                    wc.DownloadFile(BASE_UPDATE_URL & UPDATE_PACKAGE_NAME, tempPatchFileName)
                End Using

                ' If download is successful, overwrite the old file
                If File.Exists(patchPath) Then File.Delete(patchPath)
                File.Move(tempPatchFileName, patchPath)

            Catch ex As Exception
                ' If download fails for any reason, treat it as if no patch is ready.
                Try
                    If File.Exists(tempPatchFileName) Then File.Delete(tempPatchFileName)
                Catch
                End Try
                If duringSession Then
                    UpdateCheckPending = True
                    Return False
                Else
                    Return True ' Block startup but no forced install
                End If
            End Try

            ' --- Step 5: ACT ON THE FOUND UPDATE ---
            If duringSession Then
                UpdateReadyToInstall = True
                Return False
            Else
                ' Create the flag file to prevent re-checking on next startup
                Dim flagFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "update.running")
                File.WriteAllText(flagFile, "True")

                Try
                    Process.Start(New ProcessStartInfo(patchPath) With {.UseShellExecute = True})
                Catch ex As Exception
                    If File.Exists(flagFile) Then File.Delete(flagFile)
                    UpdateCheckPending = True
                    Return False
                End Try
                Return True
            End If

        Catch ex As Exception
            ' If any error occurs during the check, fail safely.
            UpdateCheckPending = True
            Return False
        End Try
    End Function


    Private Sub OnApplicationIdle(sender As Object, e As EventArgs)
        ' First, get the main form to use as a source.
        Dim mdiForm As Form = System.Windows.Forms.Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(f) TypeOf f Is MdiMain)

        ' If there's no main form or it has no icon, we have nothing to copy.
        If mdiForm Is Nothing OrElse mdiForm.Icon Is Nothing Then Return

        For Each openForm As Form In System.Windows.Forms.Application.OpenForms
            Try
                ' --- This is the new skip logic ---
                ' Check if the form's Tag property has been set to our special string.
                ' The Tag property cannot be seen by end-users at runtime.
                If TypeOf openForm.Tag Is String AndAlso DirectCast(openForm.Tag, String).Equals("KeepIcon", StringComparison.OrdinalIgnoreCase) Then
                    Continue For
                End If

                ' If the skip flag isn't set, update the icon as before.
                openForm.Icon = DirectCast(mdiForm.Icon.Clone(), Icon)
            Catch
                ' Ignore errors
            End Try
        Next
    End Sub

    Private Sub MyApplication_Shutdown(sender As Object, e As EventArgs) Handles Me.Shutdown
        ' Explicitly signals to other computers that this instance has closed.
        MultiUserManager.StopHeartbeat()
    End Sub

    Protected Overrides Sub OnCreateSplashScreen()
        ' BEST PRACTICE: If an update is flagged to install, do not show the creation splash screen at all.
        Dim flagFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "update.running")
        If File.Exists(flagFile) Then
            Me.CancelStartupForUpdate = True
            Return
        End If

        ' Run blocking update check on startup.
        If CheckForUpdates(duringSession:=False) Then

            Me.CancelStartupForUpdate = True
        Else
            ' No update available.
            Me.SplashScreen = Nothing
        End If
    End Sub
End Class
End Namespace
