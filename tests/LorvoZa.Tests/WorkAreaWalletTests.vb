Imports LorvoZa.AreaEngines

''' <summary> The main window's wallet-file jobs (Check Integrity, Delete, Backup), run from its menus. </summary>
Public Class WorkAreaWalletTests
    ''' <summary>
    ''' Access secret used to create and open every wallet in these tests.
    ''' </summary>
    Private Const Access As String = "work-access-1"

    ''' <summary>
    ''' Returns the account service client for the wallet's ID, so a test can act on or query the
    ''' network side directly without going through the window.
    ''' </summary>
    Private Shared Function Account(wallet As WalletEngine) As LorvoZa.CHCServiceAccount.AccountSoapClient
        Return LorvoZa.ModuleMain.CacheServer.ConnectService("account", wallet.Data.ID, False)
    End Function

    ''' <summary> Fills frmChangePath, opened for a backup, with the folder and clicks OK. </summary>
    Private Shared Sub ChooseFolder(f As Form, folder As String)
        ' TryCast lets any dialog be passed in; only frmChangePath is answered, and every other
        ' form is left alone.
        Dim chooser As LorvoZa.frmChangePath = TryCast(f, LorvoZa.frmChangePath)
        If chooser Is Nothing Then Exit Sub
        chooser.txtForceDataPath.Text = folder
        chooser.OK_Button.PerformClick()
    End Sub

    <Fact>
    Public Sub CheckIntegrityTellsCorrectTamperedAndMissing()
        TestSupport.UseStub()
        Dim wallet As WalletEngine = TestSupport.CreateWallet(Access, "CC-0402-MENU", "menu-key-200")
        Using answerer As New DialogAnswerer, frm As LorvoZa.frmWorkArea = TestSupport.OpenWorkArea()
            ' Opening refreshes the wallet, which takes the recharge's 200.
            TestSupport.OpenWallet(frm, wallet, Access)
            Assert.Equal("200", frm.savMain.CurrentWallet.Data.BalanceAvailable)
            ' The first check runs on an untouched wallet and yields "The wallet is correct".
            frm.tsmmCheckIntegrity.PerformClick()

            ' Closing the view, raising the stored balance to 250 and saving makes the local file
            ' disagree with the network's 200, so the second check reports the wallet isn't good.
            frm.savMain.ShowMain.btnClose.PerformClick()
            frm.savMain.CurrentWallet.Data.BalanceAvailable = "250"
            Assert.True(frm.savMain.CurrentWallet.Save())
            TestSupport.OpenWallet(frm, wallet, Access)
            frm.tsmmCheckIntegrity.PerformClick()

            ' Removing the wallet on the network with the admin and dispose keys leaves only the
            ' local copy, so the third check reports it missing.
            Dim removal As New LorvoZa.CHCServiceAccount.RequestDeleteWallet With {.AdministrationKEY = TestSupport.AdminKey, .ConsolidateKEY = TestSupport.DisposeKey, .SecureKEY = wallet.Data.SecureToken, .WalletAddress = wallet.Data.ID}
            Assert.True(Account(wallet).RemoveWalet(removal))
            frm.tsmmCheckIntegrity.PerformClick()
            ' The three messages appear in the order the checks ran.
            Assert.Equal({"The wallet is correct", "The wallet isn't good", "Missing Wallet"}, answerer.Messages)
        End Using
    End Sub

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub DeleteAsksTheKeysRemovesTheFilesAndDefinitiveTheNetworkWallet(definitive As Boolean)
        TestSupport.UseStub()
        Dim wallet As WalletEngine = TestSupport.CreateWalletWithLists(Access)
        Dim asked As New List(Of Boolean)
        ' The answerer is built with No, which answers the opening "Cancel the operation?"
        ' question so the deletion goes on.
        Using answerer As New DialogAnswerer(DialogResult.No), frm As LorvoZa.frmWorkArea = TestSupport.OpenWorkArea()
            answerer.OnDialog = Sub(f)
                                    Dim request As LorvoZa.frmRequestKEY = TryCast(f, LorvoZa.frmRequestKEY)
                                    If request Is Nothing Then Exit Sub
                                    ' Each key request is logged by its AdminMode: a local delete
                                    ' asks only for the dispose key, while a definitive one then
                                    ' also asks for the admin key.
                                    asked.Add(request.AdminMode)
                                    Assert.True(TestSupport.Masks(request.txtDisposeKEY))
                                    ' The right key for the mode is typed and OK is pressed once.
                                    request.txtDisposeKEY.Text = If(request.AdminMode, TestSupport.AdminKey, TestSupport.DisposeKey)
                                    request.OK_Button.PerformClick()
                                End Sub
            TestSupport.OpenWallet(frm, wallet, Access)
            If definitive Then frm.tsmmDeleteDefinitive.PerformClick() Else frm.tsmmDeleteOnlyLocal.PerformClick()
            Assert.Equal(If(definitive, {False, True}, {False}), asked)
            ' Skip(1) passes over the confirmation question; only the success message may follow
            ' it.
            Assert.EndsWith("Cancel the operation?", answerer.Messages.First)
            Assert.Equal({"Local Wallet Data removed"}, answerer.Messages.Skip(1))
            ' Every file leaves the data folder, and the Delete menu turns off.
            Assert.Empty(IO.Directory.GetFiles(LorvoZa.ModuleMain.DataPath))
            Assert.False(frm.tsmmMenuDelete.Enabled)
            ' Exist is False only after a definitive delete: for False the network wallet must
            ' still exist, and for True it must be gone.
            Assert.NotEqual(definitive, Account(wallet).Exist(wallet.Data.ID, "YOUR_AUTHORIZATION_CODE"))
        End Using
    End Sub

    <Fact>
    Public Sub DefinitiveDeleteTheNetworkRefusesKeepsTheFiles()
        TestSupport.UseStub()
        Dim wallet As WalletEngine = TestSupport.CreateWalletWithLists(Access)
        ' The dispose key is changed from elsewhere once it has been checked, so the network refuses the removal.
        Dim elsewhere As New LorvoZa.CHCServiceAccount.ChangePasswordRequest With {.IsDispose = True, .OldPassword = TestSupport.DisposeKey, .NewPassword = "Other-Key-2", .SecureKEY = wallet.Data.SecureToken, .WalletAddress = wallet.Data.ID}
        Using answerer As New DialogAnswerer(DialogResult.No), frm As LorvoZa.frmWorkArea = TestSupport.OpenWorkArea()
            answerer.OnDialog = Sub(f)
                                    Dim request As LorvoZa.frmRequestKEY = CType(f, LorvoZa.frmRequestKEY)
                                    request.txtDisposeKEY.Text = If(request.AdminMode, TestSupport.AdminKey, TestSupport.DisposeKey)
                                    request.OK_Button.PerformClick()
                                    ' The dispose key is changed right after the admin key is
                                    ' accepted, which falls between the key check and the network
                                    ' removal.
                                    If request.AdminMode Then Assert.True(Account(wallet).ChangePassword(elsewhere))
                                End Sub
            TestSupport.OpenWallet(frm, wallet, Access)
            frm.tsmmDeleteDefinitive.PerformClick()
            Assert.Equal({"Problem during delete a Network Wallet"}, answerer.Messages.Skip(1))
            ' After the refusal the four local files are still there, and the network wallet still
            ' exists.
            Assert.Equal(4, IO.Directory.GetFiles(LorvoZa.ModuleMain.DataPath).Length)
            Assert.True(Account(wallet).Exist(wallet.Data.ID, "YOUR_AUTHORIZATION_CODE"))
        End Using
    End Sub

    <Fact>
    Public Sub BackupCopiesTheFilesToTheFolderChosen()
        TestSupport.UseStub()
        Dim wallet As WalletEngine = TestSupport.CreateWalletWithLists(Access)
        Dim folder As String = IO.Path.Combine(LorvoZa.ModuleMain.DataPath, "Chosen")
        Using answerer As New DialogAnswerer, frm As LorvoZa.frmWorkArea = TestSupport.OpenWorkArea()
            answerer.OnDialog = Sub(f) ChooseFolder(f, folder)
            TestSupport.OpenWallet(frm, wallet, Access)
            frm.tsmmMenuBackup.PerformClick()
            Assert.Equal({"Backup completed successfully"}, answerer.Messages)
            ' The four wallet files reach the chosen folder byte for byte; each source file is
            ' compared with the copy of the same name.
            Assert.Equal(4, IO.Directory.GetFiles(folder).Length)
            For Each file As String In IO.Directory.GetFiles(LorvoZa.ModuleMain.DataPath)
                Assert.Equal(IO.File.ReadAllBytes(file), IO.File.ReadAllBytes(IO.Path.Combine(folder, IO.Path.GetFileName(file))))
            Next
        End Using
    End Sub

    ''' <summary> The wallet Create New shows is the one the jobs act on, even after another was opened. </summary>
    <Fact>
    Public Sub BackupAfterCreateNewCopiesTheWalletCreatedNotTheOneOpenedBefore()
        TestSupport.UseStub()
        Dim opened As WalletEngine = TestSupport.CreateWallet(Access)
        Dim folder As String = IO.Path.Combine(LorvoZa.ModuleMain.DataPath, "Chosen")
        Using answerer As New DialogAnswerer, frm As LorvoZa.frmWorkArea = TestSupport.OpenWorkArea()
            answerer.OnDialog = Sub(f)
                                    Dim wizard As LorvoZa.frmWalletCreateNew = TryCast(f, LorvoZa.frmWalletCreateNew)
                                    If wizard IsNot Nothing Then
                                        WizardTests.GoToCreation(wizard)
                                        wizard.navMain.btnFinish.PerformClick()
                                    End If
                                    ' ChooseFolder is called for every dialog and ignores all but
                                    ' the folder chooser, so one handler serves both the wizard
                                    ' and the backup.
                                    ChooseFolder(f, folder)
                                End Sub
            TestSupport.OpenWallet(frm, opened, Access)
            frm.tsmmWalletCreateNew.PerformClick()
            Dim created As String = frm.tstbWallet.Text
            ' Create New must switch the open wallet, so the toolbar now shows a different ID.
            Assert.NotEqual(opened.Data.ID, created)
            frm.tsmmMenuBackup.PerformClick()
            Assert.Equal({"Wallet create successfully", "Backup completed successfully"}, answerer.Messages)
            ' Only one file lands in the folder, named by the new ID's hash code computed in this
            ' process, so nothing from the wallet opened first is copied.
            Assert.Equal({created.GetHashCode().ToString}, IO.Directory.GetFiles(folder).Select(Function(file) IO.Path.GetFileName(file)))
        End Using
    End Sub

    <Fact>
    Public Sub WrongOrEmptyKeysAreRefusedAndNothingIsRemoved()
        TestSupport.UseStub()
        Dim wallet As WalletEngine = TestSupport.CreateWalletWithLists(Access)
        Using answerer As New DialogAnswerer(DialogResult.No), frm As LorvoZa.frmWorkArea = TestSupport.OpenWorkArea()
            answerer.OnDialog = Sub(f)
                                    Dim request As LorvoZa.frmRequestKEY = TryCast(f, LorvoZa.frmRequestKEY)
                                    If request Is Nothing Then Exit Sub
                                    ' The dispose key is refused where the admin key is asked.
                                    For Each key As String In If(request.AdminMode, {TestSupport.DisposeKey}, {"Wrong-Key", "", TestSupport.DisposeKey})
                                        request.txtDisposeKEY.Text = key
                                        request.OK_Button.PerformClick()
                                    Next
                                    If request.AdminMode Then request.Cancel_Button.PerformClick()
                                End Sub
            TestSupport.OpenWallet(frm, wallet, Access)
            frm.tsmmDeleteDefinitive.PerformClick()
            ' The messages match the wrong key, the empty key and the dispose key offered as admin
            ' key; because the admin step was cancelled, neither the files nor the network wallet
            ' are removed.
            Assert.Equal({"Wrong KEY", "Insert a request Key", "Wrong KEY"}, answerer.Messages.Skip(1))
            Assert.Equal(4, IO.Directory.GetFiles(LorvoZa.ModuleMain.DataPath).Length)
            Assert.True(frm.tsmmMenuDelete.Enabled)
            Assert.True(Account(wallet).Exist(wallet.Data.ID, "YOUR_AUTHORIZATION_CODE"))
        End Using
    End Sub
End Class
