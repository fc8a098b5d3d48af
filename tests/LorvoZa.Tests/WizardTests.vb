Imports System.Drawing
Imports LorvoZa.AreaEngines

''' <summary>
''' The create-wallet wizard (Wallet > Create New) on the stub network, driven through its own
''' buttons; DialogAnswerer closes its message boxes.
''' </summary>
Public Class WizardTests
    ''' <summary>
    ''' The access key typed on pg3; it is also the key OpenSaved needs to open the saved wallet
    ''' file.
    ''' </summary>
    Private Const AccessKey As String = "Access-Key-1"
    ''' <summary>
    ''' The message box raised when the wallet is created, expected once per full run.
    ''' </summary>
    Private Const Created As String = "Wallet create successfully"

    ''' <summary> Shows the wizard as frmWorkArea opens it, after a refresh of the exchange settings. </summary>
    Private Shared Function OpenWizard(ByVal skipInformation As Boolean) As frmWalletCreateNew
        ' skipInformation decides whether pg1 appears, so a run counts 8 steps with it and 7
        ' without.
        TestSupport.UseStub()
        RefreshChangeSetting()
        Settings.Data.DontShowCreateWalletInformation = skipInformation
        Dim wizard As New frmWalletCreateNew
        wizard.Show()
        Return wizard
    End Function

    Private Shared Sub TypeKey(ByVal key As TextBox, ByVal repeat As TextBox, ByVal value As String, Optional ByVal repeatValue As String = Nothing)
        Assert.True(TestSupport.Masks(key) AndAlso TestSupport.Masks(repeat))
        key.Text = value
        ' With no repeat value the repeat box gets the same text; only a mismatch check passes
        ' one.
        repeat.Text = If(repeatValue, value)
    End Sub

    ''' <summary> Fills every page and presses Next up to Page6, which creates the wallet. </summary>
    Friend Shared Sub GoToCreation(ByVal w As frmWalletCreateNew, Optional ByVal rechargeCode As String = "", Optional ByVal unlockCode As String = "")
        ' pg1 shows only when the information page is not skipped. Ticking its box is what later
        ' reads back as DontShowCreateWalletInformation True from the settings file.
        If w.pg1.Visible Then
            w.pg1.chkDontShowInFuture.Checked = True
            w.navMain.btnNext.PerformClick()
        End If
        ' Pages are filled in order: name and note on pg2, access key on pg3, dispose key on pg4,
        ' admin key on pg5, question and answer on pg51, recharge on pg52. The last Next creates
        ' the wallet and shows pg6.
        w.pg2.txtName.Text = "Wizard wallet"
        w.pg2.txtAnnotation.Text = "From the wizard"
        w.navMain.btnNext.PerformClick()
        TypeKey(w.pg3.txtAccessKey, w.pg3.txtRepeatAccessKey, AccessKey)
        w.navMain.btnNext.PerformClick()
        TypeKey(w.pg4.txtCommitKey, w.pg4.txtRepeatCommitKey, TestSupport.DisposeKey)
        w.navMain.btnNext.PerformClick()
        TypeKey(w.pg5.txtCommitKey, w.pg5.txtRepeatCommitKey, TestSupport.AdminKey)
        w.navMain.btnNext.PerformClick()
        w.pg51.txtQuestion.Text = "First pet?"
        Assert.True(TestSupport.Masks(w.pg51.txtAnswer))
        w.pg51.txtAnswer.Text = "Rex"
        w.navMain.btnNext.PerformClick()
        ' Empty codes mean no recharge; a code without its unlock code is refused.
        w.pg52.txtRecharge.Text = rechargeCode
        w.pg52.txtUnlockCode.Text = unlockCode
        w.navMain.btnNext.PerformClick()
    End Sub

    ''' <summary> The wallet file Page6 saved, read with the given key; Nothing when it does not open. </summary>
    Private Shared Function OpenSaved(ByVal id As String, ByVal key As String) As WalletEngine
        ' The file name is the ID's hash code, as text, inside DataPath. Read fails, giving
        ' Nothing, under any key other than the one the file was saved with.
        Dim wallet As New WalletEngine With {.FileName = IO.Path.Combine(DataPath, id.GetHashCode().ToString.Trim), .CryptoKEY = key}
        Return If(wallet.Read(), wallet, Nothing)
    End Function

    <Fact>
    Public Sub WizardCreatesTheWalletSavesItAndClosesWithOK()
        Dim w As frmWalletCreateNew = OpenWizard(False)
        Try
            Using d As New DialogAnswerer()
                Assert.True(w.pg1.Visible)
                ' With pg1 shown the wizard counts 8 steps; skipping it, 7, as the next test
                ' checks.
                Assert.Equal("Step 1/8", w.ttlMain.PageStatus)
                GoToCreation(w)
                Assert.Equal({Created}, d.Messages)
            End Using
            Assert.True(w.pg6.Visible)
            Assert.False(w.pg52.Visible)
            Assert.Equal("Step 8/8", w.ttlMain.PageStatus)
            ' On pg6 the wallet already exists, so Previous is disabled.
            Assert.False(w.navMain.btnPrevious.Enabled)
            ' The settings are read back from their file, proving the pg1 tick was saved and not
            ' only held in memory.
            Dim settingsRead As New SettingsEngine With {.FileName = SettingPath}
            Assert.True(settingsRead.Read())
            Assert.True(settingsRead.Data.DontShowCreateWalletInformation)

            Dim id As String = w.DataWalletCreated.Data.ID
            Assert.Equal("Address: " & id, w.pg6.lblWalletID.Text)
            Assert.NotNull(w.pg6.pctQRCode.Image)
            Dim network As LorvoZa.CHCService.WalletSoapClient = CacheServer.ConnectService("privatewallet", "", False)
            ' The stub network knows the new ID. The local file opens with the access key and
            ' fails with the admin key.
            Assert.True(network.Exist(id, "YOUR_SERVICE_TOKEN"))
            Dim saved As WalletEngine = OpenSaved(id, AccessKey)
            Assert.Equal("Wizard wallet", saved.Data.Name)
            Assert.Equal("From the wizard", saved.Data.Note)
            Assert.Equal(w.DataWalletCreated.Data.SecureToken, saved.Data.SecureToken)
            Assert.Null(OpenSaved(id, TestSupport.AdminKey))

            ' Finish closes with OK and keeps DataWalletCreated for the caller.
            w.navMain.btnFinish.PerformClick()
            Assert.Equal(DialogResult.OK, w.DialogResult)
            Assert.Equal(id, w.DataWalletCreated.Data.ID)
        Finally
            ' In Finally so PrepareToDestroy runs even when an assert throws.
            w.PrepareToDestroy()
        End Try
    End Sub

    <Fact>
    Public Sub ClusterCoinRechargeIsInTheBalanceAfterTheLastStep()
        Dim w As frmWalletCreateNew = OpenWizard(True)
        Try
            Using d As New DialogAnswerer()
                Assert.True(w.pg2.Visible)
                Assert.Equal("Step 1/7", w.ttlMain.PageStatus)
                ' CC-0301 with its unlock code recharges 300, found both in the created wallet and
                ' in its saved file.
                GoToCreation(w, "CC-0301-WIZARD", "wizard-key-300")
                Assert.Equal({Created}, d.Messages)
            End Using
            Assert.Equal("300", w.DataWalletCreated.Data.BalanceAvailable)
            Assert.Equal("300", OpenSaved(w.DataWalletCreated.Data.ID, AccessKey).Data.BalanceAvailable)
        Finally
            w.PrepareToDestroy()
        End Try
    End Sub

    <Fact>
    Public Sub NextIsRefusedOnIncompletePagesAndCancelEndsTheWizard()
        Dim w As frmWalletCreateNew = OpenWizard(True)
        Try
            Using d As New DialogAnswerer()
                ' A blank name keeps pg2. Each refused Next leaves its page visible and adds one
                ' message; all five are listed below in order.
                w.pg2.txtName.Text = "  "
                w.navMain.btnNext.PerformClick()
                Assert.True(w.pg2.Visible)
                w.pg2.txtName.Text = "Wizard wallet"
                w.navMain.btnNext.PerformClick()

                TypeKey(w.pg3.txtAccessKey, w.pg3.txtRepeatAccessKey, AccessKey, "Access-Key-2")
                w.navMain.btnNext.PerformClick()
                Assert.True(w.pg3.Visible)
                TypeKey(w.pg3.txtAccessKey, w.pg3.txtRepeatAccessKey, AccessKey)
                w.navMain.btnNext.PerformClick()

                ' "simple" is refused while chkUseSecurePassword is checked; unchecking it lets
                ' the same key through.
                TypeKey(w.pg4.txtCommitKey, w.pg4.txtRepeatCommitKey, "simple")
                w.navMain.btnNext.PerformClick()
                Assert.True(w.pg4.Visible)
                w.pg4.chkUseSecurePassword.Checked = False
                w.navMain.btnNext.PerformClick()

                TypeKey(w.pg5.txtCommitKey, w.pg5.txtRepeatCommitKey, TestSupport.AdminKey)
                w.navMain.btnNext.PerformClick()
                ' A question with no answer is refused; with both empty the page passes.
                w.pg51.txtQuestion.Text = "First pet?"
                w.navMain.btnNext.PerformClick()
                Assert.True(w.pg51.Visible)
                w.pg51.txtQuestion.Text = ""
                w.navMain.btnNext.PerformClick()

                ' A recharge code without its unlock code is refused.
                w.pg52.txtRecharge.Text = "CC-0302-WIZARD"
                w.navMain.btnNext.PerformClick()
                Assert.True(w.pg52.Visible)
                Assert.Equal({"Insert the name of the wallet", "The key are different",
                              "The key is not respect complexity criteria (8 char/uppercase/lowercase/number/special char)",
                              "Insert both the question and the answer, or neither", "Insert the unlock code of the recharge"}, d.Messages)

                ' Cancel ends the wizard before creation, so DialogResult is Cancel and DataPath
                ' holds no file.
                w.navMain.btnCancel.PerformClick()
            End Using
            Assert.Equal(DialogResult.Cancel, w.DialogResult)
            Assert.Empty(IO.Directory.GetFiles(DataPath))
        Finally
            w.PrepareToDestroy()
        End Try
    End Sub

    <Fact>
    Public Sub PriceServiceErrorIsShownAndTheWalletIsStillCreated()
        Dim w As frmWalletCreateNew = OpenWizard(True)
        Try
            ' The kept client's channel is gone, so its next call throws, as on a network error.
            CType(CacheServer.ConnectService("pricelistservices", "", False), LorvoZa.CHCServicePriceListService.PriceListServicesSoapClient).Abort()
            Using d As New DialogAnswerer()
                GoToCreation(w)
                ' The price failure shows its message first, and creation still goes on: the
                ' success message follows and the file opens.
                Assert.Equal({"Generic Error in GetTotalCost Procedure", Created}, d.Messages)
            End Using
            Assert.NotNull(OpenSaved(w.DataWalletCreated.Data.ID, AccessKey))
        Finally
            w.PrepareToDestroy()
        End Try
    End Sub

    <Fact>
    Public Sub FailedLocalSaveWithThePathDialogCancelledRemovesTheNetworkWallet()
        Dim w As frmWalletCreateNew = OpenWizard(True)
        Try
            ' A data folder that cannot be written: its path runs through a file.
            IO.File.WriteAllText(IO.Path.Combine(DataPath, "file"), "")
            ' DataPath now runs through a file, so creating the wallets folder under it fails.
            DataPath = IO.Path.Combine(DataPath, "file", "wallets")
            Using d As New DialogAnswerer()
                GoToCreation(w)
                Assert.Equal({"The local save of the wallet was not successful due to a problem with the support. Change the path to continue. Alternatively, the operation will be canceled."}, d.Messages)
            End Using
            ' The save failed and the path was not changed, so the wizard ends with Cancel and the
            ' wallet it had created on the network no longer exists there.
            Assert.Equal(DialogResult.Cancel, w.DialogResult)
            Dim network As LorvoZa.CHCService.WalletSoapClient = CacheServer.ConnectService("privatewallet", "", False)
            Assert.False(network.Exist(w.DataWalletCreated.Data.ID, "YOUR_SERVICE_TOKEN"))
        Finally
            w.PrepareToDestroy()
        End Try
    End Sub

    <Fact>
    Public Sub PrintPageOfTheCreatedWalletDraws()
        Dim w As frmWalletCreateNew = OpenWizard(True)
        Try
            Using d As New DialogAnswerer()
                GoToCreation(w)
            End Using
            ' The print button is enabled once pg6 shows.
            Assert.True(w.pg6.btnPrintWallet.Enabled)
            ' The page is drawn on a bitmap through pdMain's PrintPage, so what it holds can be read.
            Using page As New Bitmap(850, 1100), g As Graphics = Graphics.FromImage(page)
                g.Clear(Color.White)
                ' Margins of 100 on an 850 × 1100 sheet leave a 650 × 900 area; the page bounds
                ' are the whole bitmap.
                Dim e As New Printing.PrintPageEventArgs(g, New Rectangle(100, 100, 650, 900), New Rectangle(0, 0, 850, 1100), Nothing)
                ' OnPrintPage is protected, so reflection raises pdMain's PrintPage with the
                ' bitmap's Graphics.
                GetType(Printing.PrintDocument).GetMethod("OnPrintPage", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(w.pg6.pdMain, {e})
                ' Page6 swallows drawing errors: the QR code (top left) and the note (the last line) must be there.
                Assert.True(HasInk(page, New Rectangle(20, 20, 130, 130)))
                Assert.True(HasInk(page, New Rectangle(50, 630, 400, 90)))
            End Using
        Finally
            w.PrepareToDestroy()
        End Try
    End Sub

    ''' <summary>
    ''' Needs the default printer .ci/run sets up (README, Stand-ins): cups-pdf, writing each job into ~/PDF.
    ''' </summary>
    <Fact>
    Public Sub PrintPrivateWalletPreviewsThenPrintsThroughThePrinterDialog()
        ' PDFs already present are counted first, so only a file this print adds makes the count
        ' grow.
        Dim pdfFolder As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "PDF")
        Dim before As Integer = If(IO.Directory.Exists(pdfFolder), IO.Directory.GetFiles(pdfFolder, "*.pdf").Length, 0)
        Dim w As frmWalletCreateNew = OpenWizard(True)
        Try
            Using d As New DialogAnswerer()
                GoToCreation(w)
            End Using
            Dim shown As New List(Of String)
            Using d As New DialogAnswerer()
                ' Each dialog the print button opens is recorded by type name and answered. A
                ' preview is drawn, printed from only the first time, then closed; any other
                ' dialog is accepted.
                d.OnDialog = Sub(f)
                                 shown.Add(f.GetType().Name)
                                 If TypeOf f Is PrintPreviewDialog Then
                                     ' The sheet is drawn first, as a user sees it before pressing Print.
                                     CType(f, PrintPreviewDialog).PrintPreviewControl.Refresh()
                                     ' The toolbar's Print, as a click on it raises it; the second preview is only closed.
                                     Dim bar As ToolBar = f.Controls.OfType(Of ToolBar)().First()
                                     ' shown.Count is 1 only for the first preview. Its Buttons(0)
                                     ' is raised through the protected OnButtonClick, and the
                                     ' print dialog this opens becomes the second entry.
                                     If shown.Count = 1 Then GetType(ToolBar).GetMethod("OnButtonClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(bar, {New ToolBarButtonClickEventArgs(bar.Buttons(0))})
                                     f.Close()
                                 Else
                                     ' The print dialog's AcceptButton is pressed, as a user
                                     ' presses OK.
                                     CType(f.AcceptButton, Button).PerformClick()
                                 End If
                             End Sub
                w.pg6.btnPrintWallet.PerformClick()
                ' Shown again after a print, the preview draws the sheet and prints nothing.
                w.pg6.btnPrintWallet.PerformClick()
                Assert.Empty(d.Messages)
            End Using
            ' Three dialogs: the first preview, the print dialog its Print opened, and the second
            ' preview.
            Assert.Equal(3, shown.Count)
            Assert.Equal("PrintPreviewDialog", shown(0))
            Assert.Equal("PrintPreviewDialog", shown(2))
            Assert.True(w.Visible)
            Dim waited As Integer = 0
            ' The file appears some time after the print call, so the count is polled every 100 ms
            ' up to 100 times, about 10 seconds.
            While (Not IO.Directory.Exists(pdfFolder) OrElse IO.Directory.GetFiles(pdfFolder, "*.pdf").Length = before) AndAlso waited < 100
                Threading.Thread.Sleep(100)
                waited += 1
            End While
            ' Exactly one more PDF, because the second preview printed nothing.
            Assert.Equal(before + 1, IO.Directory.GetFiles(pdfFolder, "*.pdf").Length)
        Finally
            w.PrepareToDestroy()
        End Try
    End Sub

    ''' <summary>
    ''' A pixel counts as ink when its brightness is below 0.5. The sheet was cleared to white,
    ''' brightness 1, so any drawing darker than mid-grey counts.
    ''' </summary>
    Private Shared Function HasInk(ByVal page As Bitmap, ByVal area As Rectangle) As Boolean
        ' Right and Bottom are one past the last pixel, hence the − 1.
        For y As Integer = area.Top To area.Bottom - 1
            For x As Integer = area.Left To area.Right - 1
                If page.GetPixel(x, y).GetBrightness() < 0.5F Then Return True
            Next
        Next
        Return False
    End Function

End Class
