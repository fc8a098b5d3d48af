Imports LorvoZa.AreaEngines

''' <summary> Wallet > Change Key and Wallet > Recovery, run from the main window's menus. </summary>
Public Class WorkAreaKeyTests

    ''' <summary>
    ''' Runs once without and once with chkUseBackup ticked.
    ''' </summary>
    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub PrivateKeyChangeReencryptsTheFiles(backup As Boolean)
        TestSupport.UseStub()
        ' The wallet's archive list names one page, opened here under the old key to check it is
        ' re-encrypted too.
        Dim wallet As WalletEngine = TestSupport.CreateWalletWithLists("Old-Access-1")
        Dim page As New OperationEngine With {.FileName = wallet.ArchiveOperationList.Data.Single().FileName, .CryptoKEY = "Old-Access-1"}
        ' Change Access Key on the open wallet: frmNewKEY gets the old key, the new one and the
        ' backup choice, and one success message follows.
        Assert.Equal({"Operation complete successfully"}, RunFromMenu(wallet, "Old-Access-1", Function(w) w.tsmmChangeAccessKey, Sub(f) FillNewKey(f, "Old-Access-1", "New-Access-1!", backup)))

        Dim reread As New WalletEngine With {.FileName = wallet.FileName, .CryptoKEY = "Old-Access-1"}
        ' The old key no longer opens the file. The new one opens it, its two lists and the
        ' archived page.
        Assert.False(reread.Read())
        reread.CryptoKEY = "New-Access-1!"
        Assert.True(reread.Read())
        Assert.Equal(wallet.Data.ID, reread.Data.ID)
        Assert.True(reread.CurrentOperationList.Read() AndAlso reread.ArchiveOperationList.Read())
        page.CryptoKEY = "New-Access-1!"
        Assert.True(page.Read())

        ' The backup folder keeps the files as they were, under the old key.
        Dim copy As New WalletEngine With {.FileName = IO.Path.Combine(LorvoZa.ModuleMain.DataPath, "Backup", IO.Path.GetFileName(wallet.FileName)), .CryptoKEY = "Old-Access-1"}
        Assert.Equal(backup, copy.Read())
        If backup Then Assert.True(copy.CurrentOperationList.Read() AndAlso copy.ArchiveOperationList.Read())
    End Sub

    <Fact>
    Public Sub OpenWalletKeepsTheNewPrivateKeyForItsNextRefresh()
        ' The key is changed while the wallet is open, then 300 coin reach it on the network and
        ' the view refreshes. The file opening under the new key with that balance shows the
        ' refresh saved with the key changed meanwhile.
        Dim wallet As WalletEngine = NewWallet("Old-Access-1")
        Using frm As LorvoZa.frmWorkArea = TestSupport.OpenWorkArea(), d As New DialogAnswerer
            TestSupport.OpenWallet(frm, wallet, "Old-Access-1")
            d.OnDialog = Sub(f) FillNewKey(f, "Old-Access-1", "New-Access-1!")
            frm.tsmmChangeAccessKey.PerformClick()
            Dim coin As LorvoZa.CHCServiceClusterCoin.ClusterCoinSoapClient = LorvoZa.ModuleMain.CacheServer.ConnectService("clustercoin", wallet.Data.ID, False)
            Assert.True(coin.ClusterCoinToWallet(New LorvoZa.CHCServiceClusterCoin.AcquireClusterCoinToWalletData With {.ClusterCoinAddress = "CC-0403-MENU", .ClusterCoinKEY = "menu-key-300", .WalletAddress = wallet.Data.ID}).ResultOperation)
            frm.savMain.RefreshDataWallet()
        End Using
        Dim reread As New WalletEngine With {.FileName = wallet.FileName, .CryptoKEY = "New-Access-1!"}
        Assert.True(reread.Read())
        Assert.Equal("300", reread.Data.BalanceAvailable)
        Assert.Equal("300", reread.CurrentOperationList.Data.Single().Amount)
    End Sub

    ''' <summary>
    ''' True changes the dispose key through tsmmChangeConfirmKey, False the admin key through
    ''' tsmmChangeAdmin.
    ''' </summary>
    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub DisposeOrAdminKeyChangeIsSetOnTheNetwork(dispose As Boolean)
        Dim wallet As WalletEngine = NewWallet("Access-1")
        Dim oldKey As String = If(dispose, TestSupport.DisposeKey, TestSupport.AdminKey)
        Assert.Equal({"Operation complete successfully"}, RunFromMenu(wallet, "Access-1", Function(w) If(dispose, w.tsmmChangeConfirmKey, w.tsmmChangeAdmin), Sub(f) FillNewKey(f, oldKey, "New-Key-99!")))
        ' The network accepts the new key and refuses the old one, while the other key still
        ' authorizes unchanged.
        Assert.True(Authorize(wallet, "New-Key-99!", dispose))
        Assert.False(Authorize(wallet, oldKey, dispose))
        Assert.True(Authorize(wallet, If(dispose, TestSupport.AdminKey, TestSupport.DisposeKey), Not dispose))
    End Sub

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub RecoveryAsksTheQuestionAndSetsTheNewKey(dispose As Boolean)
        ' Filled from the recovery form, so the test can check which question it showed.
        Dim question As String = Nothing
        Dim wallet As WalletEngine = NewWallet("Access-1")
        Assert.Equal({"Password recovery completed successfully"}, RunFromMenu(wallet, "Access-1", Function(w) If(dispose, w.tsmmMenuRecoveryDisposeKEY, w.tsmmMenuRecoveryAdminKEY),
            Sub(f)
                ' Recovery opens frmRecoveryPassword, then frmNewKEY. The old key is given empty
                ' and is typed only if its box is enabled.
                If TypeOf f Is LorvoZa.frmRecoveryPassword Then question = AnswerRecovery(f, "Rex") Else FillNewKey(f, "", "Recovered-Key-7!")
            End Sub))
        Assert.Equal("First pet?", question)
        Assert.True(Authorize(wallet, "Recovered-Key-7!", dispose))
        Assert.False(Authorize(wallet, If(dispose, TestSupport.DisposeKey, TestSupport.AdminKey), dispose))
    End Sub

    <Fact>
    Public Sub WrongOrMissingKeysAndWrongAnswerAreRefused()
        Dim wallet As WalletEngine = NewWallet("Access-1")
        ' Each dialog refuses OK and stays open; the user then cancels it.
        Assert.Equal({"Old password Wrong. Retry!", "All fields must be entered", "All fields must be entered", "The key is not respect complexity criteria (8 char/uppercase/lowercase/number/special char)"},
                     RunFromMenu(wallet, "Access-1", Function(w) w.tsmmChangeAccessKey,
                                 Sub(f)
                                     FillNewKey(f, "Wrong-Access-1", "New-Access-1!")
                                     FillNewKey(f, "", "New-Access-1!")
                                     FillNewKey(f, "Access-1", "")
                                     FillNewKey(f, "Access-1", "weak")
                                     If f.Visible Then CType(f, LorvoZa.frmNewKEY).Cancel_Button.PerformClick()
                                 End Sub))
        ' The admin key given as the old dispose key is refused.
        Assert.Equal({"Wrong KEY. Retry!"},
                     RunFromMenu(wallet, "Access-1", Function(w) w.tsmmChangeConfirmKey,
                                 Sub(f)
                                     FillNewKey(f, TestSupport.AdminKey, "New-Key-99!")
                                     If f.Visible Then CType(f, LorvoZa.frmNewKEY).Cancel_Button.PerformClick()
                                 End Sub))
        ' A wrong answer is refused by the network once the new key is sent, with no message.
        Assert.Empty(RunFromMenu(wallet, "Access-1", Function(w) w.tsmmMenuRecoveryAdminKEY,
            Sub(f)
                If TypeOf f Is LorvoZa.frmRecoveryPassword Then AnswerRecovery(f, "Max") Else FillNewKey(f, "", "Recovered-Key-7!")
            End Sub))

        ' After all the refusals the access key still opens the file, and both network keys still
        ' authorize.
        Dim reread As New WalletEngine With {.FileName = wallet.FileName, .CryptoKEY = "Access-1"}
        Assert.True(reread.Read())
        Assert.True(Authorize(wallet, TestSupport.DisposeKey, True))
        Assert.True(Authorize(wallet, TestSupport.AdminKey, False))
    End Sub

    Private Function NewWallet(accessKey As String) As WalletEngine
        TestSupport.UseStub()
        Return TestSupport.CreateWallet(accessKey)
    End Function

    ''' <summary>
    ''' Opens the wallet in the main window, clicks the menu item, lets onDialog fill each dialog the
    ''' job opens and returns the texts of the message boxes the job showed.
    ''' </summary>
    Private Function RunFromMenu(wallet As WalletEngine, accessKey As String, item As Func(Of LorvoZa.frmWorkArea, ToolStripMenuItem), onDialog As Action(Of Form)) As List(Of String)
        ' The wallet is opened with its access key before onDialog is set and the item clicked, so
        ' onDialog answers only the dialogs the job opens.
        Using frm As LorvoZa.frmWorkArea = TestSupport.OpenWorkArea(), d As New DialogAnswerer
            TestSupport.OpenWallet(frm, wallet, accessKey)
            d.OnDialog = onDialog
            item(frm).PerformClick()
            Return d.Messages
        End Using
    End Function

    ''' <summary> Fills frmNewKEY as a user does and clicks OK. </summary>
    Private Sub FillNewKey(f As Form, oldKey As String, newKey As String, Optional backup As Boolean = False)
        Dim k As LorvoZa.frmNewKEY = CType(f, LorvoZa.frmNewKEY)
        Assert.True(TestSupport.Masks(k.txtOldKEY) AndAlso TestSupport.Masks(k.txtNewKEY) AndAlso TestSupport.Masks(k.txtRepeatNewKey))
        ' The old key box and the backup box are set only when enabled, as a user could; recovery
        ' passes an empty old key.
        If k.txtOldKEY.Enabled Then k.txtOldKEY.Text = oldKey
        k.txtNewKEY.Text = newKey
        k.txtRepeatNewKey.Text = newKey
        If k.chkUseBackup.Enabled Then k.chkUseBackup.Checked = backup
        k.OK_Button.PerformClick()
    End Sub

    ''' <summary> Answers frmRecoveryPassword's question and clicks OK; returns the question shown. </summary>
    Private Function AnswerRecovery(f As Form, answer As String) As String
        Dim r As LorvoZa.frmRecoveryPassword = CType(f, LorvoZa.frmRecoveryPassword)
        Assert.True(TestSupport.Masks(r.txtAnswer))
        r.txtAnswer.Text = answer
        r.OK_Button.PerformClick()
        ' The question label is read after OK.
        Return r.lblSecretQuestion.Text
    End Function

    Private Function Authorize(wallet As WalletEngine, key As String, dispose As Boolean) As Boolean
        ' Asks the stub's account service whether key is the wallet's dispose key (dispose True)
        ' or its admin key, sending the wallet's ID and secure token.
        Dim account As LorvoZa.CHCServiceAccount.AccountSoapClient = LorvoZa.ModuleMain.CacheServer.ConnectService("account", wallet.Data.ID, False)
        Return account.Authorize(New LorvoZa.CHCServiceAccount.CheckAuthorizationRequest With {
            .AuthorizationCode = "YOUR_AUTHORIZATION_CODE", .IsDispose = dispose, .Key = key, .SecureKEY = wallet.Data.SecureToken, .WalletAddress = wallet.Data.ID})
    End Function

End Class
