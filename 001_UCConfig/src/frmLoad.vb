' Startup form for the configuration program. It settles the UI language (registry, then branding,
' then a "-Language=" switch), loads branding and the window icon, translates the forms, and then
' picks a mode. In the special or Tapi mode the user types a server. Otherwise the server comes
' from the command line and the form either logs in directly or starts the local service and
' connects. Connection results come back through Connected, which shows gfrmMain or queues
' ConnectRetry. State is shared through globals such as gServer, gMdiCommand, gSession and
' gfrmMain.
Imports System.ComponentModel
Imports System.Security.Principal
Imports UCClient
Imports UCClientUI

Public Class frmLoad


   Declare Function SendMessage Lib "user32" Alias _
             "SendMessageA" (ByVal hWnd As Integer, ByVal wMsg _
             As Short, ByVal wParam As UShort, ByVal lParam As _
             Integer) As Integer

   Private Declare Function DestroyIcon Lib "user32" (ByVal hIcon As IntPtr) As Boolean


   ''' <summary>
   ''' Each step runs under On Error with Resume Next, so a failing step is logged through DealError
   ''' and loading carries on with the next statement.
   ''' </summary>
   Friend Sub frmLoad_Load(
                          ByVal sender As System.Object,
                          ByVal e As System.EventArgs
                          ) Handles MyBase.Load
      On Error GoTo Err_Renamed
      Dim dbPack As dbPacket
      Dim Result As dbResult
      Dim assem As Reflection.Assembly = Reflection.Assembly.GetExecutingAssembly()


      UCClientUi.CheckNotTurkish()
      gfrmLoad = Me

      gDefaultLanguage = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\Language", "UC", "")
      If Len(gDefaultLanguage) = 0 Then gDefaultLanguage = GetBrandingText("DefaultLanguage", GetBrandingText("ConfigLanguage", gTranslate.GetDefaultLanguage))

      gMdiCommand = gMdiCommand & " " & Command()
      If InStr(gMdiCommand, "-Language=", CompareMethod.Text) > 0 Then
         ' The value runs from just after the switch to the next space, e.g. " srv -Language=de
         ' -x" gives "de -x", and the Left call trims that to "de".
         gDefaultLanguage = Mid(gMdiCommand, InStr(gMdiCommand, "-Language=", CompareMethod.Text) + 10)
         gDefaultLanguage = Strings.Left(gDefaultLanguage, InStr(gDefaultLanguage & " ", " ") - 1)
      End If
      ' The resolve handler is attached before LoadBranding and any other code that may load
      ' assemblies on demand.
      AddHandler AppDomain.CurrentDomain.AssemblyResolve, AddressOf CurrentDomain_AssemblyResolve

      LoadBranding()
      If gRunAsMdi = False Then
         gfrmMain = New frmMain
      End If


      Dim bmpLogo As Bitmap
      bmpLogo = GetBrandingImage("UCCONFIG32")
      If Not (bmpLogo Is Nothing) Then
         ' Icon.FromHandle does not own the handle, so each form gets its own clone and the shared
         ' handle is then released.
         Dim hLogoIcon As IntPtr = bmpLogo.GetHicon
         Me.Icon = CType(Icon.FromHandle(hLogoIcon).Clone(), Icon)
         If Not (gfrmMain Is Nothing) Then
            gfrmMain.Icon = CType(Icon.FromHandle(hLogoIcon).Clone(), Icon)
         End If
         ' DestroyIcon is in user32, which only Windows has.
         If Environment.OSVersion.Platform = PlatformID.Win32NT Then DestroyIcon(hLogoIcon)

      End If

      dbPack = New dbPacket
      dbPack.Value("Language") = gDefaultLanguage
      InitializeLocal(gProductName, dbPack)
      gDefaultCountry = libBranding.GetBrandingText("DefaultCountry", libBranding.GetBrandingText("ConfigCountry", "44"))

      Translate(Me)
      Translate(gfrmMain)
      InitVars()

      ' Any nonzero numeric value in the Beta registry entry turns on beta mode.
      If Val(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Telephony", "Beta", "0")) Then
         gBeta = True
      End If
      ' A non-empty ConfigSpecial branding entry, or an assembly file name containing "Tapi",
      ' selects the server-entry panel. The field is prefilled from the saved Telephony server,
      ' which defaults to "local".
      If Len(GetBrandingText("ConfigSpecial", "")) Then
         gProductName = GetBrandingText("ConfigCaption", GetBrandingText("ConfigSpecial", ""))
         Me.Text = gProductName
         pnlStandard.Visible = Nothing
         pnlTapi.Visible = True
         Me.Height = 80
         txtServer.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Telephony", "Server", "local")
      ElseIf InStr(FileEnd(assem.CodeBase), "Tapi", CompareMethod.Text) > 0 Then
         gProductName = "UC Tapi " & QT("Configuration", False, "", "")
         Me.Text = gProductName
         pnlStandard.Visible = Nothing
         pnlTapi.Visible = True
         Me.Height = 80
         txtServer.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Telephony", "Server", "local")
      Else
         pnlStandard.Visible = True
         pnlTapi.Visible = Nothing
         Me.Height = 80
         ' The server is the text before the first " -", e.g. " myhost -noservice" becomes
         ' "myhost", and "." means the local service.
         gServer = Trim(Mid(gMdiCommand, 1, InStr(gMdiCommand & " -", " -") - 1))
         If gServer = "." Then gServer = ""
         If gRunAsMdi = True Then
            ' As an MDI child, the form stores the connect result in gMdiRes and stays hidden.
            gMdiRes = gSession.AutoConnectService(gServer, gProductName, "SVC", "")
            Me.Hide()
         Else
            If Len(gServer) > 0 Then
               ' This checks the raw Command() rather than gMdiCommand. The tenant-master switch
               ' drops the named server and connects to the local service instead.
               If InStr(Command, "-tenantmaster", CompareMethod.Text) > 0 Then
                  gServer = ""
                  Result = gSession.AutoConnectService(gServer, gProductName, "SVC", "")
               Else
                  Result = AutoLogin(gServer, gProductName, "", "", "ADMINISTRATOR")
               End If
               ' A failure is reported unless its code is "NOERROR". In both cases End stops the
               ' whole process.
               If Result.Success = False Then
                  If Result.ErrorCode <> "NOERROR" Then
                     MsgBox(QT("Could not connect to server", False, "", "") & ": " & gServer & vbCrLf & vbCrLf & Result.ErrorText, MsgBoxStyle.Critical, gAppDisplayName)
                  End If
                  End
               End If
               gfrmMain.Show()
               Me.Close()
            Else
               If InStr(gMdiCommand, "-noservice", CompareMethod.Text) > 0 Then
                  btnStart_Click(Nothing, Nothing)
               ElseIf serviceUC.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                  Label1.Text = QT("The <1> server is not running.", False, GetBrandingText("SuiteDisplayName", "Go Connect"), "")
                  btnStart.Visible = True
                  Me.Height = 100

                  Dim identity As WindowsIdentity = WindowsIdentity.GetCurrent()
                  Dim principal As WindowsPrincipal = New WindowsPrincipal(identity)
                  Dim isRunAsAdministrator = principal.IsInRole(WindowsBuiltInRole.Administrator)
                  If Not isRunAsAdministrator Then
                     btnStart.FlatStyle = System.Windows.Forms.FlatStyle.System
                     SendMessage(btnStart.Handle, &H160C, 0, -1)
                  End If

               Else
                  btnStart_Click(Nothing, Nothing)
               End If
            End If
         End If

      End If
      Exit Sub
Err_Renamed:
      DealError(Err.Description & "  @  frmLoad.Load")
      Resume Next
   End Sub

   Private Sub btnStart_Click(
                            ByVal sender As System.Object,
                            ByVal e As System.EventArgs
                            ) Handles btnStart.Click
      ' ErrorInfo is set only by the handler below. Resume Next then returns to the following
      ' statements, so the label asks the user to retry as an administrator.
      Dim ErrorInfo As String = ""
      On Error GoTo ErrorHandler

      If InStr(gMdiCommand, "-noservice", CompareMethod.Text) > 0 Then
      Else
         If serviceUC.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
            ' Running "net start" through the shell with the "runas" verb asks Windows for
            ' elevation, and the shell is needed for Verb to apply. This call does not wait for
            ' the service to start.
            Dim psiStartInfo As System.Diagnostics.ProcessStartInfo = New System.Diagnostics.ProcessStartInfo("Net")
            psiStartInfo.Arguments = "Start UCServer"
            psiStartInfo.UseShellExecute = True
            psiStartInfo.Verb = "runas"
            System.Diagnostics.Process.Start(psiStartInfo)
         End If
      End If

      Me.Height = 115

      If Len(ErrorInfo) > 0 Then
         Label1.Text = ErrorInfo & vbCrLf & QT("Try again as an administrator.", False, "", "")
      Else
         Label1.Text = QT("Connecting to <1> server...", False, GetBrandingText("SuiteDisplayName", "Go Connect"), "")
      End If

      btnStart.Visible = False
      btnClose.Visible = True
      Progress.Visible = True
      ' A tenant id of "*" forces a connection to the local service whatever server was given.
      If gTenantId = "*" Then
         gServer = ""
         gSession.AutoConnectService(gServer, gProductName, "SVC", "", "CONNECT")
      Else
         If Len(gServer) = 0 Then
            gSession.AutoConnectService(gServer, gProductName, "SVC", "", "CONNECT")
         Else
            gSession.AutoConnect(gServer, gProductName, "", "", "ADMINISTRATOR", "CONNECT")
         End If
      End If

      Exit Sub
ErrorHandler:
      ErrorInfo = Err.Description
      DealError(ErrorInfo & "  @  frmLoad.btnStart_Click")
      Resume Next
   End Sub


   Private Sub btnClose_Click(
                             ByVal sender As System.Object,
                             ByVal e As System.EventArgs
                             ) Handles btnClose.Click
      On Error GoTo Err_Renamed
      End
      Exit Sub
Err_Renamed:
      DealError(Err.Description & "  @  frmLoad.btnClose_Click")
      Resume Next
   End Sub

   ''' <summary>
   ''' On success it shows the main form and closes this one. On failure it shows a message, except
   ''' for a timeout or an unavailable local service, and always queues a retry.
   ''' </summary>
   Public Sub Connected(ByVal Result As dbResult)
      On Error GoTo ErrorHandler
      If Result.Success Then
         gfrmMain.Show()
         Me.Close()
      Else
         If Result.ErrorCode = "TIMEOUT" Then
         ElseIf Result.ErrorCode = "NOTAVAILABLE" And Len(gServer) = 0 Then
         Else
            MsgBox(QT("Could not connect to server", False, "", "") & ": " & gServer & vbCrLf & vbCrLf & Result.ErrorText, MsgBoxStyle.Critical, gAppDisplayName)
         End If
         Threading.ThreadPool.QueueUserWorkItem(AddressOf ConnectRetry)
      End If


      Exit Sub
ErrorHandler:
      DealError(Err.Description & "  @  frmLoad.Connected")
      Resume Next
   End Sub

   ''' <summary>
   ''' It runs on a thread-pool thread and waits four seconds. It then repeats the same server or
   ''' local-service choice as btnStart_Click, so each failed result passed to Connected starts
   ''' another round.
   ''' </summary>
   Public Sub ConnectRetry(state As Object)
      On Error GoTo ErrorHandler
      Threading.Thread.Sleep(4000)
      If Len(gServer) = 0 Then
         gSession.AutoConnectService(gServer, gProductName, "SVC", "", "CONNECT")
      Else
         gSession.AutoConnect(gServer, gProductName, "", "", "ADMINISTRATOR", "CONNECT")
      End If
      Exit Sub
ErrorHandler:
      DealError(Err.Description & "  @  frmLoad.ConnectRetry")
      Resume Next
   End Sub

   Private Sub btnConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnect.Click
      On Error GoTo Err_Renamed
      gServer = txtServer.Text
      ' The typed text is saved before "local" is mapped to 127.0.0.1. The registry therefore
      ' keeps "local", which refills the field on the next start.
      My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Telephony", "Server", gServer)
      If UCase(gServer) = "LOCAL" Then
         gServer = "127.0.0.1"
      End If
      gSession.AutoConnect(gServer, gProductName, "", "", "ADMINISTRATOR", "CONNECT")
      Exit Sub
Err_Renamed:
      DealError(Err.Description & "  @  frmLoad.btnConnect_Click")
      Resume Next
   End Sub


End Class
