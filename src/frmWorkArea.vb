''' <summary>
''' Main window of a wallet client. At start-up it refreshes the settings, checks the running
''' release against a minimum from the releases service and translates every menu and status item.
''' If the network or the release check fails, it falls back to offline mode. The embedded wallet
''' view savMain raises events that this form answers by filling the wallet box, enabling or
''' disabling the wallet menus and driving the status-bar progress bar. Menu handlers open modal
''' dialogs and then act on savMain.CurrentWallet: they delete local files, remove the wallet on the
''' account service, make backups, re-encrypt local files under a new key, or change and recover
''' server-side keys.
''' </summary>
Public Class frmWorkArea
    ''' <summary>
    ''' Declared WithEvents so the wizard's CompleteLoad event can hide the wait panel. It holds a
    ''' form only while the create dialog is open and is cleared right after.
    ''' </summary>
    Private WithEvents m_frm_WizardCreateNew As frmWalletCreateNew
    ''' <summary>
    ''' Dispose key entered through fnConfimDisposePassword in normal mode;
    ''' fnRemoveWalletFromNetwork sends it as ConsolidateKEY.
    ''' </summary>
    Private m_str_ConsolidateKEY As String = ""
    ''' <summary>
    ''' Admin key entered through fnConfimDisposePassword in admin mode; fnRemoveWalletFromNetwork
    ''' sends it as AdministrationKEY.
    ''' </summary>
    Private m_str_AdministrationKEY As String = ""
    ''' <summary>
    ''' Start-up error kept while the splash screen is on, then shown and cleared by
    ''' frmWorkArea_Shown. Empty means nothing is pending, and sbCompleteControlLoad checks this so
    ''' a queued network message is not replaced by the out-of-date one.
    ''' </summary>
    Private m_str_MessageOnStart As String = ""
    ''' <summary>
    ''' Paired with the kept message: when True, frmWorkArea_Shown ends the process after showing
    ''' it.
    ''' </summary>
    Private m_bln_CloseOnStart As Boolean = False
    Private m_bln_InitializeAdvanced As Boolean = False
    ''' <summary>
    ''' Sets every caption from the resource table. Each call passes the control's current text as
    ''' the fallback, so a missing key keeps the designer text. An exception stops the remaining
    ''' captions from being translated and is swallowed.
    ''' </summary>
    Private Sub sbTranslateForm()

        Try

            ' Title joins the application title, the translated release word and the assembly
            ' version, with the minor part padded to two digits: version 1.2.3 shows as "1.02.3".
            Me.Text = My.Application.Info.Title + " - " + ModuleMain.TranslateResource("Release", "Release") + String.Format(" {0}.{1:00}.{2}", My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build) + " - " + ModuleMain.TranslateResource("WorkArea.Caption", "Use me, I'm Free!")

            tslCurrentWallet.Text = ModuleMain.TranslateResource("WorkArea.ToolbarCurrentWallet", tslCurrentWallet.Text)

            ftsmFile.Text = ModuleMain.TranslateResource("WorkArea.MenuFile", ftsmFile.Text)
            tsmmExit.Text = ModuleMain.TranslateResource("WorkArea.MenuFileExit", tsmmExit.Text)
            tsmmEditPreferences.Text = ModuleMain.TranslateResource("WorkArea.MenuFilePreference", tsmmEditPreferences.Text)
            tsmmFileChangeDirectoryData.Text = ModuleMain.TranslateResource("WorkArea.MenuFileChangeDirectory", tsmmFileChangeDirectoryData.Text)

            ftsmWallet.Text = ModuleMain.TranslateResource("WorkArea.MenuWallet", ftsmWallet.Text)
            tsmmWalletCreateNew.Text = ModuleMain.TranslateResource("WorkArea.MenuWalletCreateNew", tsmmWalletCreateNew.Text)
            tsmmSearchAndOpen.Text = ModuleMain.TranslateResource("WorkArea.MenuOpenWallet", tsmmSearchAndOpen.Text)
            tsmmAcquireClusterCoin.Text = ModuleMain.TranslateResource("WorkArea.MenuAcquireClusterCoin", tsmmAcquireClusterCoin.Text)
            ' The wallet box gets a fixed fallback instead of its own text, since that text later
            ' holds a wallet ID rather than a designer caption.
            tstbWallet.Text = ModuleMain.TranslateResource("WorkArea.GenericMessage.WalletNotSelected", "None")
            tsmmTransferCoin.Text = ModuleMain.TranslateResource("WorkArea.MenuTransferCoin", tsmmTransferCoin.Text)
            tsmmCheckIntegrity.Text = ModuleMain.TranslateResource("WorkArea.MenuCheckIntegrity", tsmmCheckIntegrity.Text)
            tsmmMenuDelete.Text = ModuleMain.TranslateResource("WorkArea.MenuDelete", tsmmMenuDelete.Text)
            tsmmDeleteOnlyLocal.Text = ModuleMain.TranslateResource("WorkArea.MenuDeleteLocal", tsmmDeleteOnlyLocal.Text)
            tsmmDeleteDefinitive.Text = ModuleMain.TranslateResource("WorkArea.MenuDeleteDefinitive", tsmmDeleteDefinitive.Text)

            tsmmMenuChangeKey.Text = ModuleMain.TranslateResource("WorkArea.MenuChangeKey", tsmmMenuChangeKey.Text)
            tsmmChangeAccessKey.Text = ModuleMain.TranslateResource("WorkArea.MenuChangePrivateKey", tsmmChangeAccessKey.Text)
            tsmmChangeConfirmKey.Text = ModuleMain.TranslateResource("WorkArea.MenuChangeDisposeKey", tsmmChangeConfirmKey.Text)
            tsmmChangeAdmin.Text = ModuleMain.TranslateResource("WorkArea.MenuChangeAdminKey", tsmmChangeAdmin.Text)
            tsmmMenuBackup.Text = ModuleMain.TranslateResource("WorkArea.MenuBackup", tsmmMenuBackup.Text)
            tsmmMenuRecovery.Text = ModuleMain.TranslateResource("WorkArea.MenuRecovery", tsmmMenuRecovery.Text)
            tsmmMenuRecoveryDisposeKEY.Text = ModuleMain.TranslateResource("WorkArea.MenuRecoveryDisposeKEY", tsmmMenuRecoveryDisposeKEY.Text)
            tsmmMenuRecoveryAdminKEY.Text = ModuleMain.TranslateResource("WorkArea.MenuRecoveryAdminKEY", tsmmMenuRecoveryAdminKEY.Text)

            ftsmTools.Text = ModuleMain.TranslateResource("WorkArea.MenuTools", ftsmTools.Text)
            tsmmToolsFastConverter.Text = ModuleMain.TranslateResource("WorkArea.MenuToolsFastConverter", tsmmToolsFastConverter.Text)

            ftsmHelp.Text = ModuleMain.TranslateResource("WorkArea.MenuHelp", ftsmHelp.Text)
            tsmmHelpWebSite.Text = ModuleMain.TranslateResource("WorkArea.MenuWebSite", tsmmHelpWebSite.Text)
            tsmmHelpFacebookOfficalPage.Text = ModuleMain.TranslateResource("WorkArea.MenuFacebookOfficial", tsmmHelpFacebookOfficalPage.Text)
            tsmmHelpFacebookCommunity.Text = ModuleMain.TranslateResource("WorkArea.MenuFacebookCommunity", tsmmHelpFacebookCommunity.Text)

            tsmmHelpInformation.Text = ModuleMain.TranslateResource("WorkArea.MenuHelpInformation", tsmmHelpInformation.Text)


        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' The label shows whether CacheServer.TestService("dns") succeeds at this moment. It is re-run
    ''' when the label is clicked and after a failed create attempt, not on a timer.
    ''' </summary>
    Private Sub sbRefreshStatus()

        If CacheServer.TestService("dns") Then
            tsslStatus.Image = My.Resources.Connection
            tsslStatus.Text = TranslateResource("WorkArea.GenericMessage.Connection", "Online")
            tsslStatus.ForeColor = System.Drawing.Color.Black
        Else
            tsslStatus.Image = My.Resources.NoConnection
            tsslStatus.Text = TranslateResource("WorkArea.GenericMessage.NOConnection", "Offline")
            tsslStatus.ForeColor = System.Drawing.Color.Maroon
        End If

    End Sub
    ''' <summary>
    ''' Returns True when the running version is at least the dotted minimum; each string part is
    ''' compared with an Integer, so Visual Basic converts it to a number. With minimum "1.2.3":
    ''' version 2.0.0 passes on major, 1.2.5 passes on build, while 1.2.2 and 1.1.9 fail. A minimum
    ''' with too few parts or a non-numeric part can throw, and fnTestCurrentReleaseOK catches that.
    ''' </summary>
    Private Function fnCompareRelease(strMinimumRelease As String) As Boolean

        Dim arrVersionMinimum() As String = strMinimumRelease.Split(".")

        If My.Application.Info.Version.Major > arrVersionMinimum(0) Then Return True
        If My.Application.Info.Version.Major = arrVersionMinimum(0) Then
            If My.Application.Info.Version.Minor > arrVersionMinimum(1) Then Return True
            If My.Application.Info.Version.Minor = arrVersionMinimum(1) Then
                If My.Application.Info.Version.Build >= arrVersionMinimum(2) Then
                    Return True
                Else
                    Return False
                End If
            End If
            Return False
        End If

        Return False

    End Function
    Private Sub sbManageStartupMessage(ErrorMessage As String, CloseOnStart As Boolean)

        If Bootstrap.SplashOn Then
            m_str_MessageOnStart = ErrorMessage
            m_bln_CloseOnStart = CloseOnStart
        Else

            MessageBox.Show(ErrorMessage, ModuleMain.TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            If CloseOnStart Then End

        End If

    End Sub
    ''' <summary>
    ''' Returns False only when the releases service answers and the running version is below its
    ''' minimum. A missing client, an offline service or any exception, including one from
    ''' fnCompareRelease, counts as a contact problem. In that case the network warning is queued or
    ''' shown, WorkOffline is set and True is returned, so the caller does not also report the
    ''' version as out of date.
    ''' </summary>
    Private Function fnTestCurrentReleaseOK() As Boolean

        Dim strMinimumRelease As String
        Dim blnProblemContact As Boolean

        Try
            ' ConnectService's result is cast to the releases client; a Nothing result is treated
            ' like an offline service.
            Dim SVC = CType(CacheServer.ConnectService("releases", "", False), CHCServiceReleases.ReleasesSoapClient)
            If IsNothing(SVC) Then
                blnProblemContact = True
            ElseIf Not SVC.IsOnline Then
                blnProblemContact = True
            Else
                Dim RelRq = SVC.GetReleases("YOUR_AUTHORIZATION_CODE")
                strMinimumRelease = RelRq.ReleaseMinimum

                ' Returning here skips the contact-problem handling below whenever the service
                ' answered.
                Return fnCompareRelease(strMinimumRelease)
            End If

        Catch ex As Exception
            blnProblemContact = True
        End Try

        If blnProblemContact Then
            sbManageStartupMessage(ModuleMain.TranslateResource("GenericMessage.ErrorNetworkFunctionLimited", "Error connecting to the network. Try again later. Some features will be disabled"), False)
            ModuleMain.WorkOffline = True
        End If

        Return True

    End Function
    ''' <summary>
    ''' Second half of loading. The release check runs only after RefreshChangeSetting succeeds. The
    ''' flag passed to it is read afterwards to tell a network failure from other failures, and only
    ''' the network case sets offline mode.
    ''' </summary>
    Private Sub sbCompleteControlLoad()

        Dim blnProblemContact As Boolean = False
        If RefreshChangeSetting("", "", blnProblemContact) Then

            If fnTestCurrentReleaseOK() Then
                ' Captions are set again here, after the settings refresh.
                sbTranslateForm()

                tsslDataPath.Text = ModuleMain.TranslateResource("WorkArea.StatusBarCurrentPath", "Current Data Path = ") + " " + ModuleMain.DataPath

                sbRefreshStatus()

            Else
                ' The out-of-date warning is queued only when no earlier start-up message is
                ' pending.
                If m_str_MessageOnStart.Length = 0 Then sbManageStartupMessage(ModuleMain.TranslateResource("GenericMessage.ApplicationOutOfDate", "This application out of date. Download the new version. Some features will be disabled for now."), False)
                ModuleMain.WorkOffline = True
            End If

        Else

            If blnProblemContact Then
                sbManageStartupMessage(ModuleMain.TranslateResource("GenericMessage.ErrorNetworkFunctionLimited", "Error connecting to the network. Try again later. Some features will be disabled"), False)
                ModuleMain.WorkOffline = True
            End If

        End If

        ' Offline mode, whichever branch set it, disables creating a new wallet; the wallet menus
        ' stay locked because savMain_ShowWalletID skips enabling them offline.
        If WorkOffline Then
            tsmmWalletCreateNew.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Hides the wait panel and asks for the data path when bootstrap is incomplete and no splash
    ''' is showing. It loads the language once bootstrap is complete, then finishes loading; any
    ''' exception is reported and ends the process.
    ''' </summary>
    Private Sub frmWorkArea_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            wpMain.Visible = False

            If Not Bootstrap.Complete Then
                If Not Bootstrap.SplashOn Then Bootstrap.SelectDataPath()
            End If

            If Bootstrap.Complete Then
                Bootstrap.ReadLanguageApp()
            End If

            ' Captions are translated before the network checks, so the form is labelled even when
            ' those checks fail and skip the second translation.
            sbTranslateForm()

            sbCompleteControlLoad()

        Catch ex As Exception
            MessageBox.Show(ModuleMain.TranslateResource("GenericMessage.ErrorProcedure", "Generic Error") + " in Load WorkArea", ModuleMain.TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End
        End Try

    End Sub
    Private Sub tsmmExit_Click(sender As Object, e As EventArgs) Handles tsmmExit.Click
        End
    End Sub
    ''' <summary>
    ''' On OK the settings are refreshed and the application restarts, which runs the whole load
    ''' sequence again. A cancelled dialog changes nothing, and errors are ignored.
    ''' </summary>
    Private Sub tsmmEditPreferences_Click(sender As Object, e As EventArgs) Handles tsmmEditPreferences.Click

        Try

            If frmEditSettings.ShowDialog() = DialogResult.OK Then
                Dim blnProblemContact As Boolean = False
                ModuleMain.RefreshChangeSetting("", "", blnProblemContact)
                Application.Restart()
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub frmWorkArea_Leave(sender As Object, e As EventArgs) Handles Me.Leave

    End Sub
    ''' <summary>
    ''' Removes the Temp folders under the setting and data paths. Directory.Delete without the
    ''' recursive flag removes only an empty folder, so a Temp folder that still holds files stays
    ''' in place. Each delete has its own Try, so one failure does not skip the other.
    ''' </summary>
    Private Sub frmWorkArea_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        Try
            System.IO.Directory.Delete(System.IO.Path.Combine(ModuleMain.SettingPath, "Temp"))
        Catch ex As Exception

        End Try
        Try
            System.IO.Directory.Delete(System.IO.Path.Combine(ModuleMain.DataPath, "Temp"))
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Opens the data folder in Windows Explorer when the data-path label is clicked.
    ''' </summary>
    Private Sub tsslDataPath_Click(sender As Object, e As EventArgs) Handles tsslDataPath.Click
        Process.Start("explorer.exe", ModuleMain.DataPath)
    End Sub
    ''' <summary>
    ''' The default instance is shown here without ReturnPathMode, unlike fnBackupWallet, which
    ''' reads back its Path.
    ''' </summary>
    Private Sub tsmmFileChangeDirectoryData_Click(sender As Object, e As EventArgs) Handles tsmmFileChangeDirectoryData.Click

        Try
            frmChangePath.ShowDialog()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Stretches the wait panel over the client area between the toolbar and the status strip, then
    ''' shows it. DoEvents lets it paint before the caller blocks on a modal dialog or a network
    ''' call; frmWorkArea_Resize keeps it sized while it is visible.
    ''' </summary>
    Private Sub sbShowWait()

        Try

            wpMain.Top = tsMain.Top + tsMain.Height
            wpMain.Left = 0
            wpMain.Width = Me.Width
            wpMain.Height = ssMain.Top - wpMain.Top

            wpMain.Visible = True

            Application.DoEvents()

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Called from the wizard's CompleteLoad event and from the offline and error paths of wallet
    ''' creation.
    ''' </summary>
    Private Sub sbHideWait()
        wpMain.Visible = False
    End Sub
    ''' <summary>
    ''' Creates a wallet through the wizard. The wallet view is hidden, and if pctSupport holds the
    ''' background image of an open wallet, the image goes back to the form. The DNS test decides
    ''' between running the wizard and showing an error. On OK the new wallet data is handed to
    ''' savMain; otherwise the wallet box returns to its none text.
    ''' </summary>
    Private Sub tsmmWalletCreateNew_Click(sender As Object, e As EventArgs) Handles tsmmWalletCreateNew.Click

        Try

            savMain.Visible = False

            If Not IsNothing(pctSupport.BackgroundImage) Then
                Me.BackgroundImage = pctSupport.BackgroundImage
                pctSupport.BackgroundImage = Nothing
            End If

            tstbWallet.Text = TranslateResource("WorkArea.GenericMessage.WalletInProgress", "Being created...")
            ' DoEvents paints the "being created" text before the blocking work starts.
            Application.DoEvents()

            sbShowWait()

            If CacheServer.TestService("dns") Then

                Dim blnProblemContact As Boolean = False
                ' Settings are refreshed before the wizard opens; the result and flag of this call
                ' are not checked here.
                RefreshChangeSetting("", "", blnProblemContact)

                m_frm_WizardCreateNew = New frmWalletCreateNew
                If m_frm_WizardCreateNew.ShowDialog() = DialogResult.OK Then
                    savMain.ShowDataWallet(m_frm_WizardCreateNew.DataWalletCreated)
                    savMain.Visible = True
                Else
                    tstbWallet.Text = TranslateResource("WorkArea.GenericMessage.WalletNotSelected", "None")
                End If

                ' The wizard is torn down and the reference dropped whatever the dialog returned.
                ' Setting a WithEvents field to Nothing also unhooks its CompleteLoad handler.
                m_frm_WizardCreateNew.PrepareToDestroy()
                m_frm_WizardCreateNew = Nothing

            Else

                sbHideWait()

                ' Network.IsAvailable separates a machine with no network from one whose network
                ' is up but whose service test failed, and each case gets its own message.
                If My.Computer.Network.IsAvailable Then
                    MessageBox.Show(ModuleMain.TranslateResource("GenericMessage.NONetworkAvailable", "The network is not currently available. Try again later"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show(ModuleMain.TranslateResource("GenericMessage.NOConnection", "Internet connection is not available. Unable to proceed"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

                ' The status label is refreshed so it matches the failed test.
                sbRefreshStatus()

            End If

        Catch ex As Exception

            ' On error only the wait panel is hidden; no message is shown.
            sbHideWait()

        End Try

    End Sub
    ''' <summary>
    ''' The wallet box is reset to 500 pixels on every resize. The wait panel follows the form width
    ''' and the status strip position only while it is shown.
    ''' </summary>
    Private Sub frmWorkArea_Resize(sender As Object, e As EventArgs) Handles Me.Resize

        Try

            tstbWallet.Width = 500

            If wpMain.Visible Then
                wpMain.Width = Me.Width
                wpMain.Height = ssMain.Top - wpMain.Top
            End If

        Catch ex As Exception

        End Try

    End Sub
    Private Sub tsslStatus_Click(sender As Object, e As EventArgs) Handles tsslStatus.Click
        sbRefreshStatus()
    End Sub
    Private Sub wpMain_Load(sender As Object, e As EventArgs) Handles wpMain.Load

    End Sub
    ''' <summary>
    ''' The wait panel stays up until the wizard itself reports that it has finished loading.
    ''' </summary>
    Private Sub m_frm_WizardCreateNew_CompleteLoad() Handles m_frm_WizardCreateNew.CompleteLoad
        sbHideWait()
    End Sub
    ''' <summary>
    ''' Opens the wallet view and parks the form's background image in pctSupport, so
    ''' sbCloseActiveWallet and the create handler can put it back.
    ''' </summary>
    Private Sub tsmmSearchAndOpen_Click(sender As Object, e As EventArgs) Handles tsmmSearchAndOpen.Click

        pctSupport.BackgroundImage = Me.BackgroundImage
        Me.BackgroundImage = Nothing

        savMain.Visible = True
        savMain.Focus()

    End Sub
    Private Sub savMain_Load(sender As Object, e As EventArgs) Handles savMain.Load

    End Sub
    ''' <summary>
    ''' Hides the wallet view, restores the background image from pctSupport, resets the wallet box
    ''' and disables every wallet menu, undoing what savMain_ShowWalletID enables.
    ''' </summary>
    Private Sub sbCloseActiveWallet()

        savMain.Visible = False

        Me.BackgroundImage = pctSupport.BackgroundImage
        pctSupport.BackgroundImage = Nothing

        tstbWallet.Text = TranslateResource("WorkArea.GenericMessage.WalletNotSelected", "None")

        tsmmAcquireClusterCoin.Enabled = False
        tsmmTransferCoin.Enabled = False
        tsmmCheckIntegrity.Enabled = False
        tsmmDeleteOnlyLocal.Enabled = False
        tsmmDeleteDefinitive.Enabled = False
        tsmmMenuDelete.Enabled = False
        tsmmMenuChangeKey.Enabled = False
        tsmmChangeAccessKey.Enabled = False
        tsmmChangeConfirmKey.Enabled = False
        tsmmChangeAdmin.Enabled = False
        tsmmMenuBackup.Enabled = False
        tsmmMenuRecovery.Enabled = False
        tsmmMenuRecoveryDisposeKEY.Enabled = False
        tsmmMenuRecoveryAdminKEY.Enabled = False

    End Sub
    ''' <summary>
    ''' Raised by the wallet view when it asks to be closed.
    ''' </summary>
    Private Sub savMain_CloseMe() Handles savMain.CloseMe
        sbCloseActiveWallet()
    End Sub
    ''' <summary>
    ''' Shows the opened wallet's ID, which the coin-acquire handler later reads back from the same
    ''' box. Menus are enabled and the wallet reloaded only when not offline, so in offline mode the
    ''' wallet is shown with all wallet commands locked.
    ''' </summary>
    Private Sub savMain_ShowWalletID(ID As String) Handles savMain.ShowWalletID

        tstbWallet.Text = ID
        If Not WorkOffline Then
            tsmmAcquireClusterCoin.Enabled = True
            tsmmTransferCoin.Enabled = True
            tsmmCheckIntegrity.Enabled = True
            tsmmMenuDelete.Enabled = True
            tsmmDeleteOnlyLocal.Enabled = True
            tsmmDeleteDefinitive.Enabled = True
            tsmmMenuChangeKey.Enabled = True
            tsmmChangeAccessKey.Enabled = True
            tsmmChangeConfirmKey.Enabled = True
            tsmmChangeAdmin.Enabled = True
            tsmmMenuBackup.Enabled = True
            tsmmMenuRecovery.Enabled = True
            tsmmMenuRecoveryDisposeKEY.Enabled = True
            tsmmMenuRecoveryAdminKEY.Enabled = True

            savMain.RefreshDataWallet()
        End If

    End Sub
    Private Sub tstbWallet_Click(sender As Object, e As EventArgs) Handles tstbWallet.Click

    End Sub
    ''' <summary>
    ''' Runs after Load. If bootstrap is still incomplete and no splash is up, the data path and
    ''' language are set here and the captions redone. Any message kept by sbManageStartupMessage is
    ''' then shown and cleared, and End is called when it was marked to close. Bootstrap is released
    ''' at the end, so this block runs only while it exists.
    ''' </summary>
    Private Sub frmWorkArea_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        If Not IsNothing(ModuleMain.Bootstrap) Then
            If Not ModuleMain.Bootstrap.Complete Then
                If Not ModuleMain.Bootstrap.SplashOn Then
                    ModuleMain.Bootstrap.SelectDataPath()
                    If ModuleMain.Bootstrap.Complete Then
                        ModuleMain.Bootstrap.ReadLanguageApp()
                        sbTranslateForm()
                    End If
                End If
            End If
            If m_str_MessageOnStart.Length > 0 Then
                MessageBox.Show(m_str_MessageOnStart, ModuleMain.TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                m_str_MessageOnStart = ""
                If m_bln_CloseOnStart Then End
            End If
            ModuleMain.Bootstrap = Nothing
        End If

    End Sub
    ''' <summary>
    ''' The wallet ID comes from the toolbar box that savMain_ShowWalletID filled; an OK result
    ''' reloads the wallet view.
    ''' </summary>
    Private Sub tsmmAcquireClusterCoin_Click(sender As Object, e As EventArgs) Handles tsmmAcquireClusterCoin.Click

        Using frmAcquire As frmAcquireClusterCoin = New frmAcquireClusterCoin
            frmAcquire.CurrentWalletID = tstbWallet.Text
            If frmAcquire.ShowDialog() = DialogResult.OK Then savMain.RefreshDataWallet()
        End Using

    End Sub
    ''' <summary>
    ''' F5 reloads the current wallet view.
    ''' </summary>
    Private Sub frmWorkArea_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then savMain.RefreshDataWallet()
    End Sub
    ''' <summary>
    ''' Passes only when BalanceAvailable is above zero. A balance of exactly 0 shows the no-amount
    ''' message and returns False, and the locked balance is not counted.
    ''' </summary>
    Private Function fnTestPositiveBalance() As Boolean

        If savMain.CurrentWallet.Data.BalanceAvailable > 0 Then Return True

        MessageBox.Show(ModuleMain.TranslateResource("TransferCoin.NoAmount", "There is no amount to transfer"), ModuleMain.TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)

        Return False

    End Function
    ''' <summary>
    ''' The transfer dialog receives the current wallet before the balance check and is released in
    ''' Finally whether or not it was shown. A reload follows only an OK result.
    ''' </summary>
    Private Sub tsmmTransferCoin_Click(sender As Object, e As EventArgs) Handles tsmmTransferCoin.Click

        Dim frmTransfer As frmTransferFund = Nothing

        Try

            frmTransfer = New frmTransferFund
            frmTransfer.CurrentDataWallet = savMain.CurrentWallet
            If fnTestPositiveBalance() Then
                If frmTransfer.ShowDialog = DialogResult.OK Then savMain.RefreshDataWallet()
            End If

        Catch ex As Exception

        Finally

            frmTransfer.CurrentDataWallet = Nothing
            frmTransfer.Dispose()
            frmTransfer = Nothing

        End Try

    End Sub
    ''' <summary>
    ''' Sends the local balances, secure token and address to the account service for checking. When
    ''' the check fails, Exist decides which error is shown: the wallet exists but does not match,
    ''' or it is missing on the service. Any exception shows a generic error.
    ''' </summary>
    Private Sub tsmmCheckIntegrity_Click(sender As Object, e As EventArgs) Handles tsmmCheckIntegrity.Click

        Try

            Dim SVC = CType(ModuleMain.CacheServer.ConnectService("account", savMain.CurrentWallet.Data.ID, False), CHCServiceAccount.AccountSoapClient)
            Dim Rq As New CHCServiceAccount.RequestCheckIntegrity

            Rq.AuthorizationCode = "YOUR_AUTHORIZATION_CODE"
            Rq.BalanceAvailable = savMain.CurrentWallet.Data.BalanceAvailable
            Rq.BalanceLocked = savMain.CurrentWallet.Data.BalanceLocked
            Rq.SecureKEY = savMain.CurrentWallet.Data.SecureToken
            Rq.WalletAddress = savMain.CurrentWallet.Data.ID

            If SVC.CheckIntegrity(Rq) Then
                MessageBox.Show(ModuleMain.TranslateResource("CheckIntegrity.TestOK", "The wallet is correct"), ModuleMain.TranslateResource("MessageBox.Info", "Information"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                If SVC.Exist(Rq.WalletAddress, "YOUR_AUTHORIZATION_CODE") Then
                    MessageBox.Show(ModuleMain.TranslateResource("CheckIntegrity.TestFailed", "The wallet isn't good"), ModuleMain.TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show(ModuleMain.TranslateResource("CheckIntegrity.WalletMissing", "Missing Wallet"), ModuleMain.TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ModuleMain.TranslateResource("GenericMessage.ErrorProcedure", "Generic Error") + " in Check Integrity", ModuleMain.TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Asks for the dispose key, or the admin key in admin mode, through frmRequestKEY. The entered
    ''' value goes into the matching field for fnRemoveWalletFromNetwork. Returns True only on OK; a
    ''' cancel or an exception returns False and leaves the fields as they were.
    ''' </summary>
    Private Function fnConfimDisposePassword(Optional blnAdminMode As Boolean = False) As Boolean

        Try

            Using frmRequest As New frmRequestKEY
                With frmRequest

                    .AdminMode = blnAdminMode
                    .CurrentWalletID = savMain.CurrentWallet.Data.ID
                    .SecureKEY = savMain.CurrentWallet.Data.SecureToken

                    If .ShowDialog() = DialogResult.OK Then

                        If blnAdminMode Then
                            m_str_AdministrationKEY = .KEYValue
                        Else
                            m_str_ConsolidateKEY = .KEYValue
                        End If

                        Return True

                    End If

                    Return False

                End With
            End Using

        Catch ex As Exception
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Deletes one wallet file. An empty name is skipped and counts as success; otherwise the name
    ''' and the wallet's file name go through UniformatePath and the result is deleted. File.Delete
    ''' does not throw for a missing file, so an already absent file also counts as success. Any
    ''' other failure shows a message and returns False.
    ''' </summary>
    Private Function fnRemoveSingleFile(strFileName As String) As Boolean
        Try

            If strFileName.Length > 0 Then

                strFileName = ModuleMain.UniformatePath(savMain.CurrentWallet.FileName, strFileName)

                IO.File.Delete(strFileName)

            End If

            Return True

        Catch ex As Exception

            MessageBox.Show(ModuleMain.TranslateResource("DeleteLocal.DeleteProblem", "Problem during delete file " + strFileName), ModuleMain.TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False

        End Try
    End Function
    ''' <summary>
    ''' Deletes the four data files, then each archive operation file, then the wallet file last,
    ''' stopping at the first failure. Files removed before a failure stay removed.
    ''' </summary>
    Private Function fnRemoveLocalCopy() As Boolean

        Dim blnDeleteLocal As Boolean = True

        If blnDeleteLocal Then blnDeleteLocal = fnRemoveSingleFile(savMain.CurrentWallet.Data.FileName_Addresses)
        If blnDeleteLocal Then blnDeleteLocal = fnRemoveSingleFile(savMain.CurrentWallet.Data.FileName_PendingOperation)
        If blnDeleteLocal Then blnDeleteLocal = fnRemoveSingleFile(savMain.CurrentWallet.Data.FileName_RegistryList)
        If blnDeleteLocal Then blnDeleteLocal = fnRemoveSingleFile(savMain.CurrentWallet.Data.FileName_CurrentRegistry)

        If blnDeleteLocal Then

            If savMain.CurrentWallet.ArchiveOperationList.Data.Count > 0 Then

                For Each ItemOperation In savMain.CurrentWallet.ArchiveOperationList.Data
                    If blnDeleteLocal Then blnDeleteLocal = fnRemoveSingleFile(ItemOperation.FileName)
                Next

            End If

            ' Stops before the wallet file if an archive file could not be removed.
            If Not blnDeleteLocal Then Return False

            blnDeleteLocal = True

        End If

        If blnDeleteLocal Then blnDeleteLocal = fnRemoveSingleFile(savMain.CurrentWallet.FileName)

        Return blnDeleteLocal

    End Function
    ''' <summary>
    ''' Sends the admin and dispose keys that were stored by fnConfimDisposePassword. A False result
    ''' from the server and an exception both return False, each with its own message.
    ''' </summary>
    Private Function fnRemoveWalletFromNetwork() As Boolean

        Try
            Dim SVC = CType(CacheServer.ConnectService("account", savMain.CurrentWallet.Data.ID, False), CHCServiceAccount.AccountSoapClient)
            Dim RqDelete As New CHCServiceAccount.RequestDeleteWallet

            RqDelete.AuthorizationCode = "YOUR_AUTHORIZATION_CODE"
            RqDelete.AdministrationKEY = m_str_AdministrationKEY
            RqDelete.SecureKEY = savMain.CurrentWallet.Data.SecureToken
            RqDelete.ConsolidateKEY = m_str_ConsolidateKEY
            RqDelete.WalletAddress = savMain.CurrentWallet.Data.ID

            If SVC.RemoveWalet(RqDelete) Then
                Return True
            Else
                MessageBox.Show(ModuleMain.TranslateResource("DeleteDefinitive.NetworkProblem", "Problem during delete a Network Wallet"), ModuleMain.TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

        Catch ex As Exception
            MessageBox.Show(ModuleMain.TranslateResource("GenericMessage.ErrorNetwork", "Problems of communication with the network. Try again later"), ModuleMain.TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' The warning asks whether to cancel, so Yes stops here and No continues. The dispose key must
    ''' then be confirmed before any local file is touched. On success the wallet view is reset and
    ''' closed.
    ''' </summary>
    Private Sub tsmmDeleteOnlyLocal_Click(sender As Object, e As EventArgs) Handles tsmmDeleteOnlyLocal.Click

        If MessageBox.Show(ModuleMain.TranslateResource("DeleteLocal.Warning", "All data in this portfolio will be destroyed.\nIn the absence of another copy it will be impossible to recover.\n\nCancel the operation?"), ModuleMain.TranslateResource("MessageBox.Info", "Information"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then Exit Sub

        If Not fnConfimDisposePassword() Then Exit Sub
        If Not fnRemoveLocalCopy() Then Exit Sub

        MessageBox.Show(ModuleMain.TranslateResource("DeleteLocal.ProcedureComplete", "Local Wallet Data removed"), ModuleMain.TranslateResource("MessageBox.Info", "Information"), MessageBoxButtons.OK, MessageBoxIcon.Information)

        savMain.ResetPosition()
        sbCloseActiveWallet()

    End Sub
    ''' <summary>
    ''' Removes the wallet from the account service and then its local files. The wallet view is
    ''' closed only when every step has succeeded, and each step runs only while all steps before it
    ''' succeeded.
    ''' </summary>
    Private Sub tsmmDeleteDefinitive_Click(sender As Object, e As EventArgs) Handles tsmmDeleteDefinitive.Click

        Dim blnDeleteDefinive As Boolean = True

        ' The warning asks whether to cancel, so only a No answer lets the deletion go on.
        If blnDeleteDefinive Then blnDeleteDefinive = MessageBox.Show(ModuleMain.TranslateResource("DeleteDefinitive.Warning", "All data in this portfolio will be destroyed.\nThis operation cannot revert.\n\nCancel the operation?"), ModuleMain.TranslateResource("MessageBox.Info", "Information"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No

        ' Both the dispose key and the admin key are asked for before anything is removed, because
        ' fnRemoveWalletFromNetwork sends both in its request. The local files go only once the
        ' network has removed the wallet.
        If blnDeleteDefinive Then blnDeleteDefinive = fnConfimDisposePassword()
        If blnDeleteDefinive Then blnDeleteDefinive = fnConfimDisposePassword(True)
        If blnDeleteDefinive Then blnDeleteDefinive = fnRemoveWalletFromNetwork()
        If blnDeleteDefinive Then blnDeleteDefinive = fnRemoveLocalCopy()

        If blnDeleteDefinive Then

            MessageBox.Show(ModuleMain.TranslateResource("DeleteLocal.ProcedureComplete", "Local Wallet Data removed"), ModuleMain.TranslateResource("MessageBox.Info", "Information"), MessageBoxButtons.OK, MessageBoxIcon.Information)

            savMain.ResetPosition()
            sbCloseActiveWallet()

        End If

    End Sub
    ''' <summary>
    ''' Copies one wallet file into the destination folder under its own file name, overwriting any
    ''' file of that name there. An empty name is skipped as success; a failed copy shows a message
    ''' and returns False.
    ''' </summary>
    Private Function fnBackupSingleFile(strFileFrom As String, strPathDestination As String) As Boolean
        Try

            If strFileFrom.Length > 0 Then

                strFileFrom = ModuleMain.UniformatePath(savMain.CurrentWallet.FileName, strFileFrom)

                strPathDestination = IO.Path.Combine(strPathDestination, IO.Path.GetFileName(strFileFrom))

                IO.File.Copy(strFileFrom, strPathDestination, True)

            End If

            Return True

        Catch ex As Exception

            MessageBox.Show(ModuleMain.TranslateResource("NewKEY.BackupError", "Problem during backup file " + strFileFrom), ModuleMain.TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False

        End Try

    End Function
    ''' <summary>
    ''' Backs up the same files fnRemoveLocalCopy deletes, in the same order. They go to the given
    ''' folder, or to a Backup folder under the data path when none is given. The folder is created
    ''' if missing, and copying stops at the first failure.
    ''' </summary>
    Private Function fnMakeBackupFile(Optional strForceBackupData As String = "") As Boolean

        Dim BackupData As String
        Dim blnBackupOK As Boolean = True

        If strForceBackupData.Length > 0 Then
            BackupData = strForceBackupData
        Else
            BackupData = IO.Path.Combine(DataPath, "Backup")
        End If

        If Not IO.Directory.Exists(BackupData) Then
            IO.Directory.CreateDirectory(BackupData)
        End If

        If blnBackupOK Then blnBackupOK = fnBackupSingleFile(savMain.CurrentWallet.Data.FileName_Addresses, BackupData)
        If blnBackupOK Then blnBackupOK = fnBackupSingleFile(savMain.CurrentWallet.Data.FileName_PendingOperation, BackupData)
        If blnBackupOK Then blnBackupOK = fnBackupSingleFile(savMain.CurrentWallet.Data.FileName_RegistryList, BackupData)
        If blnBackupOK Then blnBackupOK = fnBackupSingleFile(savMain.CurrentWallet.Data.FileName_CurrentRegistry, BackupData)

        If savMain.CurrentWallet.ArchiveOperationList.Data.Count > 0 Then

            For Each ItemOperation In savMain.CurrentWallet.ArchiveOperationList.Data
                If blnBackupOK Then blnBackupOK = fnBackupSingleFile(ItemOperation.FileName, BackupData)
            Next

        End If

        If blnBackupOK Then blnBackupOK = fnBackupSingleFile(savMain.CurrentWallet.FileName, BackupData)

        Return blnBackupOK

    End Function
    ''' <summary>
    ''' Re-encrypts one file in place: the whole text is decrypted with the old key and written back
    ''' encrypted with the new one. If reading or decrypting throws, the file is left as it was. An
    ''' empty name is skipped as success.
    ''' </summary>
    Private Function fnChangeLocalKeySingleFile(strFileName As String, strOldKEY As String, strNewKEY As String) As Boolean
        Try

            If strFileName.Length > 0 Then

                strFileName = ModuleMain.UniformatePath(savMain.CurrentWallet.FileName, strFileName)

                Dim strData As String
                strData = IO.File.ReadAllText(strFileName)
                strData = ModuleAES.Decrypt(strData, strOldKEY)
                IO.File.WriteAllText(strFileName, ModuleAES.Encrypt(strData, strNewKEY))

            End If

            Return True

        Catch ex As Exception

            MessageBox.Show(ModuleMain.TranslateResource("NewKEY.ChangeKEYError", "Problem during backup file " + strFileName), ModuleMain.TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False

        End Try

    End Function
    ''' <summary>
    ''' Re-encrypts every wallet file, in the same order as the backup, using the prefixed old and
    ''' new keys. It stops at the first failure, and files already processed stay under the new key.
    ''' CryptoKEY changes only when every file succeeded.
    ''' </summary>
    Private Function fnChangeLocalKEY(strOldKEY As String, strNewKEY As String) As Boolean

        Dim blnChangeOK As Boolean = True

        ' Modifico le chiavi per diversificare i proprietari
        strNewKEY = "YOUR_KEY_PREFIX-" + strNewKEY
        strOldKEY = "YOUR_KEY_PREFIX-" + strOldKEY

        If blnChangeOK Then blnChangeOK = fnChangeLocalKeySingleFile(savMain.CurrentWallet.Data.FileName_Addresses, strOldKEY, strNewKEY)
        If blnChangeOK Then blnChangeOK = fnChangeLocalKeySingleFile(savMain.CurrentWallet.Data.FileName_PendingOperation, strOldKEY, strNewKEY)
        If blnChangeOK Then blnChangeOK = fnChangeLocalKeySingleFile(savMain.CurrentWallet.Data.FileName_RegistryList, strOldKEY, strNewKEY)
        If blnChangeOK Then blnChangeOK = fnChangeLocalKeySingleFile(savMain.CurrentWallet.Data.FileName_CurrentRegistry, strOldKEY, strNewKEY)

        If savMain.CurrentWallet.ArchiveOperationList.Data.Count > 0 Then

            For Each ItemOperation In savMain.CurrentWallet.ArchiveOperationList.Data
                If blnChangeOK Then blnChangeOK = fnChangeLocalKeySingleFile(ItemOperation.FileName, strOldKEY, strNewKEY)
            Next

        End If

        ' The wallet file itself is re-encrypted last, after the data and archive files.
        If blnChangeOK Then blnChangeOK = fnChangeLocalKeySingleFile(savMain.CurrentWallet.FileName, strOldKEY, strNewKEY)

        ' The open wallet is saved from now on under the new key, without the prefix added above.
        If blnChangeOK Then savMain.CurrentWallet.CryptoKEY = strNewKEY.Substring("YOUR_KEY_PREFIX-".Length)

        Return blnChangeOK

    End Function
    ''' <summary>
    ''' Changes the dispose or admin key on the account service, with IsDispose choosing which one.
    ''' A False reply and an exception show different messages, and both return False. Local files
    ''' are not touched.
    ''' </summary>
    Private Function fnChangePassword(blnDispose As Boolean, strOldKEY As String, strNewKEY As String) As Boolean

        Try

            Dim SVC = CType(ModuleMain.CacheServer.ConnectService("account", savMain.CurrentWallet.Data.ID, False), CHCServiceAccount.AccountSoapClient)
            Dim Rq As New CHCServiceAccount.ChangePasswordRequest

            Rq.AuthorizationCode = "YOUR_AUTHORIZATION_CODE"
            Rq.IsDispose = blnDispose
            Rq.OldPassword = strOldKEY
            Rq.NewPassword = strNewKEY
            Rq.SecureKEY = savMain.CurrentWallet.Data.SecureToken
            Rq.WalletAddress = savMain.CurrentWallet.Data.ID

            If SVC.ChangePassword(Rq) Then
                Return True
            Else
                MessageBox.Show(ModuleMain.TranslateResource("NewKEY.ChangeError", "Error during change the password"), ModuleMain.TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

        Catch ex As Exception
            MessageBox.Show(ModuleMain.TranslateResource("GenericMessage.ErrorNetwork", "Problems of communication with the network. Try again later"), ModuleMain.TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Shows frmNewKEY in the mode chosen by the flags: blnPrivateKey wins and selects the access
    ''' key, otherwise blnDispose selects the commit key, and neither flag selects the admin key. On
    ''' OK with MakeBackup set, a backup is made and the local files are re-encrypted. Without
    ''' MakeBackup, the access key changes locally and the other two change through
    ''' fnChangePassword. A cancel or an exception returns False.
    ''' </summary>
    Private Function fnRequestChangeKey(Optional blnPrivateKey As Boolean = False, Optional blnDispose As Boolean = False) As Boolean

        Try

            Using frmKey As New frmNewKEY
                With frmKey

                    .WalletAddress = savMain.CurrentWallet.Data.ID
                    .FileName = savMain.CurrentWallet.FileName
                    If blnPrivateKey Then
                        .Mode = frmNewKEY.EnumFieldType.AccessKEY
                    ElseIf blnDispose Then
                        .Mode = frmNewKEY.EnumFieldType.CommitKEY
                    Else
                        .Mode = frmNewKEY.EnumFieldType.AdminKEY
                    End If

                    .SecureKEY = savMain.CurrentWallet.Data.SecureToken

                    If .ShowDialog = DialogResult.OK Then

                        If .MakeBackup Then

                            ' A failed backup stops the change before any file is re-encrypted.
                            If Not fnMakeBackupFile() Then
                                Return False
                            End If

                            Return fnChangeLocalKEY(.OldKEY, .NewKEY)

                        Else

                            If blnPrivateKey Then
                                Return fnChangeLocalKEY(.OldKEY, .NewKEY)
                            Else
                                Return fnChangePassword(blnDispose, .OldKEY, .NewKEY)
                            End If

                        End If

                    End If

                    Return False

                End With
            End Using

        Catch ex As Exception
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Asks for the new dispose or admin key in recovery mode and sends it, together with the
    ''' security answer, to the account service. When the request throws, a message is shown and the
    ''' function falls through to its default result of False.
    ''' </summary>
    Private Function fnCompleteRecoveryPassword(blnAdminMode As Boolean, strAnswer As String) As Boolean

        Try

            Using frmKey As New frmNewKEY
                With frmKey

                    .WalletAddress = savMain.CurrentWallet.Data.ID
                    .Recovery = True

                    If blnAdminMode Then
                        .Mode = frmNewKEY.EnumFieldType.AdminKEY
                    Else
                        .Mode = frmNewKEY.EnumFieldType.CommitKEY
                    End If

                    If .ShowDialog = DialogResult.OK Then

                        Try

                            Dim SVC = CType(ModuleMain.CacheServer.ConnectService("account", savMain.CurrentWallet.Data.ID, False), CHCServiceAccount.AccountSoapClient)
                            Dim Rq As New CHCServiceAccount.RecoveryPasswordRequest

                            Rq.AuthorizationCode = "YOUR_AUTHORIZATION_CODE"
                            ' The request is flagged as a dispose-key recovery whenever admin mode
                            ' is off.
                            Rq.IsDispose = Not blnAdminMode
                            Rq.NewPassword = .NewKEY
                            Rq.SecureKEY = savMain.CurrentWallet.Data.SecureToken
                            Rq.WalletAddress = savMain.CurrentWallet.Data.ID
                            Rq.Answer = strAnswer

                            ' The service's reply is returned as it is, so a refusal and a
                            ' cancelled dialog both reach the caller as False.
                            Return SVC.RecoveryPassword(Rq)

                        Catch ex As Exception

                            MessageBox.Show(ModuleMain.TranslateResource("GenericMessage.ErrorProcedure", "Generic Error") + " in Complete Recovery Password", ModuleMain.TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)

                        End Try

                    Else

                        Return False

                    End If

                End With
            End Using


        Catch ex As Exception

            MessageBox.Show(ModuleMain.TranslateResource("GenericMessage.ErrorProcedure", "Generic Error") + " in Complete Recovery Password", ModuleMain.TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False

        End Try

    End Function
    ''' <summary>
    ''' Access-key change; the success box appears only when fnRequestChangeKey returns True.
    ''' </summary>
    Private Sub tsmmChangeAccessKey_Click(sender As Object, e As EventArgs) Handles tsmmChangeAccessKey.Click
        If fnRequestChangeKey(True) Then MessageBox.Show(ModuleMain.TranslateResource("TransferCoin.Successfully", "Operation complete successfully"), ModuleMain.TranslateResource("MessageBox.Info", "Information"), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    ''' <summary>
    ''' Commit-key change: blnPrivateKey off, blnDispose on.
    ''' </summary>
    Private Sub tsmmChangeConfirmKey_Click(sender As Object, e As EventArgs) Handles tsmmChangeConfirmKey.Click
        If fnRequestChangeKey(False, True) Then MessageBox.Show(ModuleMain.TranslateResource("TransferCoin.Successfully", "Operation complete successfully"), ModuleMain.TranslateResource("MessageBox.Info", "Information"), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    ''' <summary>
    ''' Admin-key change: both flags off.
    ''' </summary>
    Private Sub tsmmChangeAdmin_Click(sender As Object, e As EventArgs) Handles tsmmChangeAdmin.Click
        If fnRequestChangeKey(False, False) Then MessageBox.Show(ModuleMain.TranslateResource("TransferCoin.Successfully", "Operation complete successfully"), ModuleMain.TranslateResource("MessageBox.Info", "Information"), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    ''' <summary>
    ''' Lets the user pick a folder with frmChangePath in ReturnPathMode and backs up into it. A
    ''' cancel or an exception returns False.
    ''' </summary>
    Private Function fnBackupWallet() As Boolean

        Try

            Using frmPath As New frmChangePath
                With frmPath
                    .ReturnPathMode = True
                    If .ShowDialog() = DialogResult.OK Then Return fnMakeBackupFile(.Path)
                    Return False
                End With
            End Using

        Catch ex As Exception
            Return False
        End Try

    End Function
    Private Sub tsmmMenuBackup_Click(sender As Object, e As EventArgs) Handles tsmmMenuBackup.Click
        If fnBackupWallet() Then MessageBox.Show(ModuleMain.TranslateResource("Backup.ProcedureComplete", "Backup completed successfully"), ModuleMain.TranslateResource("MessageBox.Info", "Information"), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    ''' <summary>
    ''' Asks the recovery question for the dispose key, or for the admin key in admin mode, and
    ''' passes the answer to fnCompleteRecoveryPassword. A cancel returns False; an exception shows
    ''' a message and returns False.
    ''' </summary>
    Private Function fnRecoveryPassword(Optional blnAdminMode As Boolean = False) As Boolean
        Try

            Using frmRecovery As New frmRecoveryPassword
                With frmRecovery
                    .AdminMode = blnAdminMode
                    .CurrentWalletID = savMain.CurrentWallet.Data.ID
                    .SecureKEY = savMain.CurrentWallet.Data.SecureToken
                    If .ShowDialog() = DialogResult.OK Then
                        Return fnCompleteRecoveryPassword(blnAdminMode, .Answer)
                    Else
                        Return False
                    End If
                End With
            End Using

        Catch ex As Exception

            MessageBox.Show(ModuleMain.TranslateResource("GenericMessage.ErrorProcedure", "Generic Error") + " in Recovery Password", ModuleMain.TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False

        End Try

    End Function
    Private Sub tsmmMenuRecoveryDisposeKEY_Click(sender As Object, e As EventArgs) Handles tsmmMenuRecoveryDisposeKEY.Click
        If fnRecoveryPassword() Then MessageBox.Show(ModuleMain.TranslateResource("Recovery.ProcedureComplete", "Password recovery completed successfully"), ModuleMain.TranslateResource("MessageBox.Info", "Information"), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    Private Sub tsmmMenuRecoveryAdminKEY_Click(sender As Object, e As EventArgs) Handles tsmmMenuRecoveryAdminKEY.Click
        If fnRecoveryPassword(True) Then MessageBox.Show(ModuleMain.TranslateResource("Recovery.ProcedureComplete", "Password recovery completed successfully"), ModuleMain.TranslateResource("MessageBox.Info", "Information"), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    Private Sub tsmmToolsFastConverter_Click(sender As Object, e As EventArgs) Handles tsmmToolsFastConverter.Click

        Try

            Using frmConvert As New frmFastConvert
                frmConvert.ShowDialog()
            End Using

        Catch ex As Exception

        End Try

    End Sub
    Private Sub tsmmHelpInformation_Click(sender As Object, e As EventArgs) Handles tsmmHelpInformation.Click

        Try

            Using frmInfo As New frmAppInfo
                frmInfo.ShowDialog()
            End Using

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Opens the project website in the default browser.
    ''' </summary>
    Private Sub tsmmHelpWebSite_Click(sender As Object, e As EventArgs) Handles tsmmHelpWebSite.Click

        Try

            Dim url As String = "https://www.wallet-project.example/"
            ' Mono's Process.Start(url) never runs xdg-open, so the URL is handed to it.
            If Environment.OSVersion.Platform = PlatformID.Unix Then Process.Start("xdg-open", url) Else Process.Start(url)

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Replaces the data-path label with the progress bar. Minimum and Maximum are both 0, so the
    ''' bar shows empty until savMain_SetCurrentOperation sets the real range.
    ''' </summary>
    Private Sub savMain_InitProgress() Handles savMain.InitProgress

        Try
            tsslDataPath.Visible = False

            tsslProgress.Visible = True
            tsslProgress.Maximum = 0
            tsslProgress.Minimum = 0
            tsslProgress.Value = tsslProgress.Minimum
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Brings back the data-path label when the wallet view's operation ends.
    ''' </summary>
    Private Sub savMain_CloseProgress() Handles savMain.CloseProgress

        Try
            tsslDataPath.Visible = True
            tsslProgress.Visible = False
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Maximum is set before Value, so a step within the new range is accepted. A Num above Max
    ''' makes the progress bar throw, which is ignored here and leaves the previous position.
    ''' </summary>
    Private Sub savMain_SetCurrentOperation(Num As Integer, Max As Integer, ByRef Cancel As Boolean) Handles savMain.SetCurrentOperation

        Try
            tsslProgress.Maximum = Max
            tsslProgress.Value = Num
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Same platform switch as the website item, for the project's official page.
    ''' </summary>
    Private Sub tsmmHelpFacebookOfficalPage_Click(sender As Object, e As EventArgs) Handles tsmmHelpFacebookOfficalPage.Click

        Try

            Dim url As String = "https://www.facebook.com/walletproject.page/"
            If Environment.OSVersion.Platform = PlatformID.Unix Then Process.Start("xdg-open", url) Else Process.Start(url)

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Same platform switch, for the community group page.
    ''' </summary>
    Private Sub tsmmHelpFacebookCommunity_Click(sender As Object, e As EventArgs) Handles tsmmHelpFacebookCommunity.Click

        Try

            Dim url As String = "https://www.facebook.com/groups/walletproject.community/"
            If Environment.OSVersion.Platform = PlatformID.Unix Then Process.Start("xdg-open", url) Else Process.Start(url)

        Catch ex As Exception

        End Try

    End Sub
End Class
