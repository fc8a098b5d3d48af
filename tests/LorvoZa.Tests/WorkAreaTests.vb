Imports LorvoZa.AreaEngines

''' <summary> The main window's jobs, run from its menus as a user runs them. </summary>
Public Class WorkAreaTests

    <Fact>
    Public Sub StartsOnlineOrOfflineAndTestsAgainOnClick()
        ' Each test first points the program at the stub network; this first start reaches it, so
        ' no dialog appears and the status reads Online.
        TestSupport.UseStub()
        Using answerer As New DialogAnswerer, frm As LorvoZa.frmWorkArea = TestSupport.OpenWorkArea()
            Assert.Empty(answerer.Messages)
            Assert.Equal("Online", frm.tsslStatus.Text)
            Assert.Contains(LorvoZa.ModuleMain.DataPath, frm.tsslDataPath.Text)
            Assert.True(frm.tsmmWalletCreateNew.Enabled)
            Assert.Null(LorvoZa.ModuleMain.Bootstrap)
        End Using

        ' The second start uses port 1 on the loopback host, where the test expects no service to
        ' answer, so the program must fall back to offline work.
        TestSupport.UseStub("http://127.0.0.1:1/dns.asmx")
        Using answerer As New DialogAnswerer, frm As LorvoZa.frmWorkArea = TestSupport.OpenWorkArea()
            ' Pumps pending window messages so that work posted during startup has run before the
            ' error text and offline state are checked.
            Application.DoEvents()
            Assert.Equal("Error connecting to the network. Try again later. Some features will be disabled", answerer.Messages.Single())
            Assert.True(LorvoZa.ModuleMain.WorkOffline)
            Assert.False(frm.tsmmWalletCreateNew.Enabled)
            ' Putting the stub address back and clicking the status label must retry the
            ' connection and return the label to Online.
            LorvoZa.ModuleMain.Settings.Data.URL_Main_DNS = TestSupport.StubUrl
            frm.tsslStatus.PerformClick()
            Assert.Equal("Online", frm.tsslStatus.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ChangeDirectoryWorkSearchesTheChosenFolder()
        TestSupport.UseStub()
        Dim wallet As WalletEngine = TestSupport.CreateWallet("Access-1")
        Dim chosen As String = LorvoZa.ModuleMain.DataPath
        ' The work area opens on the temp folder; the change-directory dialog then has to restore
        ' the folder that was current when the wallet was created, or opening it would fail.
        LorvoZa.ModuleMain.DataPath = IO.Path.GetTempPath()
        Using answerer As New DialogAnswerer, frm As LorvoZa.frmWorkArea = TestSupport.OpenWorkArea()
            ' The handler fills the dialog as a user would and presses OK; the cast assumes
            ' frmChangePath is the only dialog shown here.
            answerer.OnDialog = Sub(f)
                                    Dim dialog As LorvoZa.frmChangePath = f
                                    dialog.txtForceDataPath.Text = chosen
                                    dialog.OK_Button.PerformClick()
                                End Sub
            frm.tsmmFileChangeDirectoryData.PerformClick()
            Assert.Equal(chosen, LorvoZa.ModuleMain.DataPath)
            TestSupport.OpenWallet(frm, wallet, "Access-1")
            Assert.Equal(wallet.Data.ID, frm.tstbWallet.Text)
            Assert.Empty(answerer.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub CreateNewShowsTheWalletTheWizardCreated()
        TestSupport.UseStub()
        Using answerer As New DialogAnswerer, frm As LorvoZa.frmWorkArea = TestSupport.OpenWorkArea()
            answerer.OnDialog = Sub(f)
                                    Dim wizard As LorvoZa.frmWalletCreateNew = f
                                    WizardTests.GoToCreation(wizard)
                                    wizard.navMain.btnFinish.PerformClick()
                                End Sub
            frm.tsmmWalletCreateNew.PerformClick()
            ' After the wizard finishes, the wallet view replaces wpMain, and the toolbar shows an
            ' ID that starts with CHC and matches the view's wallet.
            Assert.False(frm.wpMain.Visible)
            Assert.True(frm.savMain.Visible)
            Assert.StartsWith("CHC", frm.tstbWallet.Text)
            Assert.Equal(frm.tstbWallet.Text, frm.savMain.CurrentWallet.Data.ID)
            Assert.True(frm.tsmmTransferCoin.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub AcquireClusterCoinAndF5CreditTheOpenWallet()
        TestSupport.UseStub()
        Dim wallet As WalletEngine = TestSupport.CreateWallet("Access-1")
        Using answerer As New DialogAnswerer, frm As LorvoZa.frmWorkArea = TestSupport.OpenWorkArea()
            TestSupport.OpenWallet(frm, wallet, "Access-1")
            Dim dialog As LorvoZa.frmAcquireClusterCoin = Nothing
            answerer.OnDialog = Sub(f)
                                    dialog = f
                                    dialog.txtClusterCoinID.Text = "CC-0401-MENU"
                                    ' The key box must already mask its text before anything is
                                    ' typed into it.
                                    Assert.True(TestSupport.Masks(dialog.txtClusterCoinPWD))
                                    ' The wrong key leaves the dialog open with a retry message;
                                    ' the second click, with the right key, credits 100 and closes
                                    ' it, as the message list and IsDisposed check confirm.
                                    dialog.txtClusterCoinPWD.Text = "wrong-key"
                                    dialog.OK_Button.PerformClick()
                                    dialog.txtClusterCoinPWD.Text = "menu-key-100"
                                    dialog.OK_Button.PerformClick()
                                End Sub
            frm.tsmmAcquireClusterCoin.PerformClick()
            Assert.Equal({"No match found. Cluster Coin or Private KEY wrong. Retry!", "Operation complete successfully"}, answerer.Messages)
            Assert.True(dialog.IsDisposed)
            Assert.Equal("100", frm.savMain.CurrentWallet.Data.BalanceAvailable)

            ' A credit the view has not seen yet is shown by F5, pressed wherever the focus is.
            Dim coin As LorvoZa.CHCServiceClusterCoin.ClusterCoinSoapClient = LorvoZa.ModuleMain.CacheServer.ConnectService("clustercoin", wallet.Data.ID, False)
            ' This 400 is credited directly through the service, bypassing the view, so the shown
            ' balance moves from 100 to 500 only once F5 refreshes it.
            Assert.True(coin.ClusterCoinToWallet(New LorvoZa.CHCServiceClusterCoin.AcquireClusterCoinToWalletData With {.ClusterCoinAddress = "CC-0404-MENU", .ClusterCoinKEY = "menu-key-400", .WalletAddress = wallet.Data.ID}).ResultOperation)
            ' Any focusable child of the view serves, since F5 must work wherever the focus is.
            Dim focused As Control = frm.savMain.ShowMain.Controls.Cast(Of Control).First(Function(c) c.CanFocus)
            focused.Focus()
            ' 0x100 is WM_KEYDOWN with F5 as its key code; ProcessKeyMessage is not public, so
            ' reflection routes the message the way a real key press would.
            Dim keyDown As Message = Message.Create(focused.Handle, &H100, New IntPtr(Keys.F5), IntPtr.Zero)
            GetType(Control).GetMethod("ProcessKeyMessage", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(focused, {keyDown})
            Assert.Equal("500", frm.savMain.CurrentWallet.Data.BalanceAvailable)
        End Using
    End Sub

    <Fact>
    Public Sub InformationShowsTheProgramAndCloses()
        TestSupport.UseStub()
        Using answerer As New DialogAnswerer, frm As LorvoZa.frmWorkArea = TestSupport.OpenWorkArea()
            Dim shown As LorvoZa.frmAppInfo = Nothing
            answerer.OnDialog = Sub(f)
                                    shown = f
                                    ' The title and version are checked inside the handler while
                                    ' the dialog is still open.
                                    Assert.Equal("Information of LorvoZa", shown.Text)
                                    Assert.Equal("Release 1.0.0.0", shown.LabelVersion.Text)
                                    shown.OKButton.PerformClick()
                                End Sub
            frm.tsmmHelpInformation.PerformClick()
            Assert.NotNull(shown)
            ' Pressing OK must both return control and dispose the dialog.
            Assert.True(shown.IsDisposed)
        End Using
    End Sub

    ''' <summary>
    ''' The Help links and the data-path label hand their URL or folder on to xdg-open and
    ''' explorer.exe, found on PATH: here two scripts that record what they are given.
    ''' </summary>
    <Fact>
    Public Sub HelpLinksAndDataPathAreHandedOnToOtherPrograms()
        TestSupport.UseStub()
        Dim bin As String = IO.Path.Combine(LorvoZa.ModuleMain.DataPath, "bin")
        Dim record As String = IO.Path.Combine(LorvoZa.ModuleMain.DataPath, "handed.txt")
        IO.Directory.CreateDirectory(bin)
        For Each name As String In {"xdg-open", "explorer.exe"}
            ' Each script appends its own file name and its first argument as one line, so the
            ' record shows which program received what.
            IO.File.WriteAllText(IO.Path.Combine(bin, name), "#!/bin/sh" & vbLf & "echo ""$(basename ""$0"") $1"" >> '" & record & "'" & vbLf)
            ' chmod marks each script executable so it can be launched by name through PATH.
            Process.Start("chmod", "+x " & IO.Path.Combine(bin, name)).WaitForExit()
        Next
        Dim path As String = Environment.GetEnvironmentVariable("PATH")
        ' Putting bin first on PATH makes these scripts win over any real programs of the same
        ' names; the Finally restores the old value even if a check fails.
        Environment.SetEnvironmentVariable("PATH", bin & IO.Path.PathSeparator & path)
        Try
            Using answerer As New DialogAnswerer, frm As LorvoZa.frmWorkArea = TestSupport.OpenWorkArea()
                frm.tsmmHelpWebSite.PerformClick()
                frm.tsmmHelpFacebookOfficalPage.PerformClick()
                frm.tsmmHelpFacebookCommunity.PerformClick()
                frm.tsslDataPath.PerformClick()
                ' The programs run on their own, so the loop polls up to 100 times at 100 ms,
                ' about ten seconds, until all four lines exist.
                For i As Integer = 1 To 100
                    If IO.File.Exists(record) AndAlso IO.File.ReadAllLines(record).Length = 4 Then Exit For
                    Threading.Thread.Sleep(100)
                Next
                ' The window must stay open after handing work to other programs.
                Assert.True(frm.Visible)
            End Using
        Finally
            Environment.SetEnvironmentVariable("PATH", path)
        End Try
        ' Lines are sorted before comparing because the four processes may append in any order.
        Assert.Equal({"explorer.exe " & LorvoZa.ModuleMain.DataPath,
                      "xdg-open https://www.facebook.com/groups/walletproject.community/",
                      "xdg-open https://www.facebook.com/walletproject.page/",
                      "xdg-open https://www.wallet-project.example/"}, IO.File.ReadAllLines(record).OrderBy(Function(l) l))
    End Sub

End Class
