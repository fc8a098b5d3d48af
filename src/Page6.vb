''' <summary>
''' Runs the last wizard step, which creates a wallet remotely, checks it, saves it locally, syncs
''' it, and lets the user print it. StartOperation runs five steps in order: network check, remote
''' creation, remote existence check, local save, and pending-operation sync. Each step runs only if
''' the one before it returned True. Data must be set before StartOperation or printing, because
''' creation and rollback read it. Each step writes into m_cls_WalletData, which later steps, the
''' print handler and the public properties all read. Progress shows as five icon/label rows built
''' on Load, and the outcome goes to the host through CloseWizard or CompleteProcedure.
''' </summary>
Public Class Page6
    ''' <summary>
    ''' Parallel to m_Icon: index i is progress row i. Both lists are filled only by sbWriteLine
    ''' during Load, so indexes 0 to 4 exist only after Load has run.
    ''' </summary>
    Private m_Label As New List(Of Label)
    Private m_Icon As New List(Of PictureBox)
    ''' <summary>
    ''' Holds the user's choices (keys, recovery data, name, note). It is set only through Data and
    ''' read by creation, local save, rollback and printing.
    ''' </summary>
    Private m_cls_WalletUserData As AreaEngines.WalletEngine.WalletNewCreate
    ''' <summary>
    ''' Record of the created wallet, filled field by field by fnCreateNewWallet and saved to disk
    ''' by fnCreateLocalWallet and fnCheckNewerOperation.
    ''' </summary>
    Private m_cls_WalletData As New AreaEngines.WalletEngine
    Private m_cls_PrintWalletCreated As New PrintWalletCreatedEngine
    ''' <summary>
    ''' Can be raised both by a failing step and again by StartOperation, so handlers may receive it
    ''' more than once per run.
    ''' </summary>
    Public Event CloseWizard()
    Public Event CompleteProcedure()

#Region "PROPRIETA"
    Public WriteOnly Property Data As AreaEngines.WalletEngine.WalletNewCreate
        Set(value As AreaEngines.WalletEngine.WalletNewCreate)
            m_cls_WalletUserData = value
        End Set
    End Property
    ''' <summary>
    ''' Meaningful only after fnCreateNewWallet has copied the remote identity into
    ''' m_cls_WalletData.Data.ID.
    ''' </summary>
    Public ReadOnly Property WalletIDCreated As String
        Get
            Return m_cls_WalletData.Data.ID
        End Get
    End Property
    Public ReadOnly Property DataWalletCreated As AreaEngines.WalletEngine
        Get
            Return m_cls_WalletData
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Returns the formatted price of wallet creation, or an empty string when the price service
    ''' cannot be reached or fails.
    ''' </summary>
    Private Function fnGetTotalCost() As String
        ' At design time the designer gets a fixed text, so no network call is made.
        If DesignMode Then Return "0 CHCS"
        Try
            Dim _Network As CHCServicePriceListService.PriceListServicesSoapClient = CacheServer.ConnectService("pricelistservices", "", False)
            If Not IsNothing(_Network) Then
                ' Asks the price list for the CreateWallet service at the current time and keeps
                ' its EquivalentCHCS value for formatting.
                Dim strTemp As String = _Network.GetServicePrice(Now(), "CreateWallet", "YOUR_SERVICE_TOKEN").EquivalentCHCS
                Return ShowCurrencyValue(strTemp, True, TriState.False, False, "")
            Else
                MessageBox.Show(TranslateResource("GenericMessage.ErrorNetworkFunctionLimited", "Error connecting to the network. Try again later. Some features will be disabled"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' A missing price client switches the program to offline mode, not just this page.
                WorkOffline = True
                Return ""
            End If
        Catch ex As Exception
            MessageBox.Show(TranslateResource("GenericMessage.ErrorProcedure", "Generic Error") + " in GetTotalCost Procedure", TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return ""
        End Try
    End Function

#Region "OPERATION WIZARD"
    Private Sub TranslateForm()
        Try
            lblTitle1.Text = TranslateResource("WalletCreateNew.Page6.Section1Title", lblTitle1.Text)
            lblDescription.Text = TranslateResource("WalletCreateNew.Page6.Description", lblDescription.Text)
            btnPrintWallet.Text = TranslateResource("WalletCreateNew.Page6.PrintWallet", btnPrintWallet.Text)
            lblCostOfOperation.Text = TranslateResource("WalletCreateNew.Page6.TotalCost", lblCostOfOperation.Text)
            ' The price is fetched here, during Load, so an empty result from fnGetTotalCost
            ' removes the %TotalCost% token and leaves no amount in the label.
            lblCostOfOperation.Text = lblCostOfOperation.Text.Replace("%TotalCost%", fnGetTotalCost)
            lblTimeOperation.Text = TranslateResource("WalletCreateNew.Page6.OperationTime", lblTimeOperation.Text)
            ' Shows a dash placeholder until StartOperation writes the real identity.
            lblWalletID.Text = TranslateResource("WalletCreateNew.Page6.WalletID", "Address") + ": ---"
        Catch ex As Exception

        End Try
    End Sub

#Region "CONNECTION"
    ''' <summary>
    ''' Step 1 (row 0): shows the arrow while checking and the done icon on success. Any failure
    ''' shows a message, raises CloseWizard and returns False.
    ''' </summary>
    Private Function fnNetConnection() As Boolean
        Try
            m_Icon(0).Image = My.Resources.Arrow
            m_Icon(0).Size = New Point(24, 24)
            m_Label(0).Font = New Font(m_Label(0).Font.FontFamily, 10F, FontStyle.Bold)
            ' The steps run on the UI thread, so DoEvents is what lets the icon and font change
            ' repaint before the blocking call.
            Application.DoEvents()

            If Not CacheServer.GetDNSService().IsOnline() Then
                ' The service being offline is reported one of two ways: as a network problem if
                ' the machine has a network, or as no Internet connection if it has none.
                If My.Computer.Network.IsAvailable Then
                    MessageBox.Show(TranslateResource("GenericMessage.NONetworkAvailable", "The network is not currently available. Try again later"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show(TranslateResource("GenericMessage.NOConnection", "Internet connection is not available. Unable to proceed"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                RaiseEvent CloseWizard()
                Return False
            End If

            m_Icon(0).Image = My.Resources.Done
            m_Icon(0).Size = New Point(24, 24)
            m_Label(0).Font = New Font(m_Label(0).Font.FontFamily, 10F, FontStyle.Bold)
            Application.DoEvents()
            Return True
        Catch ex As Exception
            MessageBox.Show(TranslateResource("GenericMessage.ErrorProcedure", "Generic Error") + " in NetConnection", TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            RaiseEvent CloseWizard()
            Return False
        End Try
    End Function
#End Region

#Region "CONNECTION CREATION WALLET"
    ''' <summary>
    ''' Builds the creation request from the user's data, sends it to a server chosen for a new
    ''' position, and copies the reply into m_cls_WalletData.Data.
    ''' </summary>
    Private Function fnCreateNewWallet() As Boolean
        Try
            Dim _Parameter As New CHCService.DataNewWalletParameter
            Dim _Result As CHCService.DataNewWalletCreated = Nothing
            Dim _UseStandardPosition As Boolean = False
            Dim _Network As CHCService.WalletSoapClient

            With _Parameter
                .AdminKEY = m_cls_WalletUserData.AdminKey
                .AuthorizationToken = "YOUR_SERVICE_TOKEN"
                .ConsolidateKEY = m_cls_WalletUserData.DisposeKey
                .QuestionRecovery = m_cls_WalletUserData.QuestionRecovery
                .WordRecovery = m_cls_WalletUserData.AnswerRecovery
                .UseClusterCoin = m_cls_WalletUserData.RechargeCode
                .ClusterCoinKEY = m_cls_WalletUserData.UnlockCode
            End With
            _Network = Nothing

            ' Only when a server is found is a client opened and CreateNew called. Otherwise both
            ' _Network and _Result stay Nothing, and the check below ends the wizard.
            If CacheServer.SearchAndUseServerForNewPosition() Then
                _Network = CacheServer.ConnectService("privatewallet", "", False)
                _Result = _Network.CreateNew(_Parameter)
            Else
                _UseStandardPosition = True
            End If
            If IsNothing(_Result) Or IsNothing(_Network) Then
                MessageBox.Show(TranslateResource("GenericMessage.ErrorProcedure", "Generic Error") + " in Create New Wallet during Remote Communication", TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                RaiseEvent CloseWizard()
                Return False
            End If

            ' Balances start at "0". Certificate, identity, authenticity protocol and secure token
            ' come from the reply, while name and note come from the user's data.
            With m_cls_WalletData.Data
                .BalanceAvailable = "0"
                .BalanceLocked = "0"
                .Certificate = _Result.Certificate
                .ID = _Result.Identity
                .Name = m_cls_WalletUserData.Name
                .Note = m_cls_WalletUserData.Note
                .Authenticity = _Result.AuthenticityProtocol
                ' The two currency fields are swapped depending on ChangeCurrency.IsSubject. When
                ' it is True the favourite is CHCS, and when it is False CHCS becomes the counter
                ' currency.
                If ChangeCurrency.IsSubject Then
                    .CurrencyFavorite = "CHCS"
                    .CurrencyContro = ChangeCurrency.CurrencyContro
                Else
                    .CurrencyFavorite = ChangeCurrency.CurrencyContro
                    .CurrencyContro = "CHCS"
                End If
                ' Records the endpoint of the server that created the wallet, so the wallet stays
                ' bound to that server.
                .ServerDedicated = _Network.Endpoint.Address.ToString
                .SecureToken = _Result.SecureToken
                ' The new ID is handed to CacheServer straight away, so later ConnectService calls
                ' run with this wallet known.
                CacheServer.SetWalletID(.ID)
            End With
            Return True
        Catch ex As Exception
            MessageBox.Show(TranslateResource("GenericMessage.ErrorProcedure", "Generic Error") + " in Create New Wallet", TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            RaiseEvent CloseWizard()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Asks the wallet service reached through Address whether the current wallet ID exists.
    ''' Communication errors are shown and count as "does not exist".
    ''' </summary>
    Private Function fnRemoteTestWallet(Address As String) As Boolean
        Try
            Dim _Network As CHCService.WalletSoapClient = CacheServer.ConnectService("privatewallet", Address, False)
            Return _Network.Exist(m_cls_WalletData.Data.ID, "YOUR_SERVICE_TOKEN")
        Catch ex As Exception
            MessageBox.Show(TranslateResource("GenericMessage.ErrorProcedure", "Generic Error") + " in RemoteTestWallet during Communication", TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Step 2 (row 1): wraps fnCreateNewWallet with the row's progress icons. On failure the callee
    ''' has already shown the error and raised CloseWizard.
    ''' </summary>
    Private Function fnCreateWallet() As Boolean
        Try
            m_Icon(1).Image = My.Resources.Arrow
            m_Icon(1).Size = New Point(24, 24)
            ' The font family always comes from row 0. sbWriteLine gives every row the same
            ' family, so the rows stay consistent.
            m_Label(1).Font = New Font(m_Label(0).Font.FontFamily, 10F, FontStyle.Bold)
            Application.DoEvents()
            If fnCreateNewWallet() Then
                m_Icon(1).Image = My.Resources.Done
                m_Icon(1).Size = New Point(24, 24)
                m_Label(1).Font = New Font(m_Label(0).Font.FontFamily, 10F, FontStyle.Bold)
                Application.DoEvents()
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show(TranslateResource("GenericMessage.ErrorProcedure", "Generic Error") + " in CreateWallet", TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            RaiseEvent CloseWizard()
        End Try
    End Function

    ''' <summary>
    ''' Step 3 (row 2): confirms that the newly created wallet exists remotely before anything is
    ''' written to disk.
    ''' </summary>
    Private Function fnTestWallet() As Boolean
        Try
            m_Icon(2).Image = My.Resources.Arrow
            m_Icon(2).Size = New Point(24, 24)
            m_Label(2).Font = New Font(m_Label(0).Font.FontFamily, 10F, FontStyle.Bold)
            Application.DoEvents()
            If fnRemoteTestWallet(m_cls_WalletData.Data.ID) Then
                m_Icon(2).Image = My.Resources.Done
                m_Icon(2).Size = New Point(24, 24)
                m_Label(2).Font = New Font(m_Label(0).Font.FontFamily, 10F, FontStyle.Bold)
            Else
                MessageBox.Show(TranslateResource("GenericMessage.ErrorProcedure", "Generic Error") + " (NoWalletCreated)", TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                RaiseEvent CloseWizard()
                Return False
            End If
            Application.DoEvents()
            Return True
        Catch ex As Exception
            MessageBox.Show(TranslateResource("GenericMessage.ErrorProcedure", "Generic Error") + " in NetConnection", TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            RaiseEvent CloseWizard()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Asks the service to undo the remote creation, identifying the wallet by ID, admin key,
    ''' dispose key and secure token. Errors are swallowed, so a failed undo goes unreported.
    ''' </summary>
    Private Sub sbNetRoolbackCreationWallet()
        Try
            Dim _Network As CHCService.WalletSoapClient = CacheServer.ConnectService("privatewallet", "", False)
            _Network.RoolbackCreation(m_cls_WalletData.Data.ID, "YOUR_SERVICE_TOKEN", m_cls_WalletUserData.AdminKey, m_cls_WalletUserData.DisposeKey, m_cls_WalletData.Data.SecureToken)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Step 4 (row 3): encrypts the wallet with the user's access key and saves it under DataPath.
    ''' Any failure, unless a later save succeeds, rolls back the remote wallet.
    ''' </summary>
    Private Function fnCreateLocalWallet() As Boolean
        Dim bolRollback As Boolean = False

        Try
            m_Icon(3).Image = My.Resources.Arrow
            m_Icon(3).Size = New Point(24, 24)
            m_Label(3).Font = New Font(m_Label(0).Font.FontFamily, 10F, FontStyle.Bold)
            Application.DoEvents()

            m_cls_WalletData.CryptoKEY = m_cls_WalletUserData.AccessKey
            ' The file name is the string form of the ID's hash code, so a hash of -123 gives the
            ' file "-123" inside DataPath.
            m_cls_WalletData.FileName = IO.Path.Combine(DataPath, m_cls_WalletData.Data.ID.GetHashCode().ToString.Trim)

            If m_cls_WalletData.Save Then
                m_Icon(3).Image = My.Resources.Done
                m_Icon(3).Size = New Point(24, 24)
                m_Label(3).Font = New Font(m_Label(0).Font.FontFamily, 10F, FontStyle.Bold)
            Else
                MessageBox.Show(TranslateResource("WalletCreateNew.NoCreationSupport", "The local save of the wallet was not successful due to a problem with the support. Change the path to continue. Alternatively, the operation will be canceled."), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' After a new path is chosen the save is tried again recursively; a failed retry
                ' or a cancelled dialog sets bolRollback so the remote wallet is rolled back.
                If frmChangePath.ShowDialog = DialogResult.OK Then bolRollback = Not fnCreateLocalWallet() Else bolRollback = True
            End If
            Application.DoEvents()
        Catch ex As Exception
            ' An exception anywhere in the step is also treated as a failed save and triggers the
            ' remote rollback.
            bolRollback = True
        End Try

        If bolRollback Then
            sbNetRoolbackCreationWallet()
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Step 5 (row 4): downloads and processes the operations pending on the new wallet. If
    ''' processing reports success, it saves the wallet again and then raises CompleteProcedure.
    ''' </summary>
    Private Function fnCheckNewerOperation() As Boolean
        Try
            m_Icon(4).Image = My.Resources.Arrow
            m_Icon(4).Size = New Point(24, 24)
            m_Label(4).Font = New Font(m_Label(0).Font.FontFamily, 10F, FontStyle.Bold)
            Application.DoEvents()

            Dim bolOK As Boolean
            Dim cls_Refresh As New AreaEngines.RefreshWalletEngine

            ' The account service is opened with the wallet ID as its second argument, and the
            ' refresh engine works directly on m_cls_WalletData.
            cls_Refresh.ServerAccount = CacheServer.ConnectService("account", m_cls_WalletData.Data.ID, False)
            cls_Refresh.WalletData = m_cls_WalletData
            bolOK = cls_Refresh.DownloadAndProcessingPending

            ' The key and file name are set again, the same way as in fnCreateLocalWallet, so this
            ' save overwrites the same file.
            m_cls_WalletData.CryptoKEY = m_cls_WalletUserData.AccessKey
            m_cls_WalletData.FileName = IO.Path.Combine(DataPath, m_cls_WalletData.Data.ID.GetHashCode().ToString.Trim)

            ' If the download or processing reports failure, nothing is saved and the step still
            ' counts as done. Only a failed second save fails the step.
            If bolOK Then
                bolOK = m_cls_WalletData.Save
            Else
                bolOK = True
            End If

            If bolOK Then
                m_Icon(4).Image = My.Resources.Done
                m_Icon(4).Size = New Point(24, 24)
                m_Label(4).Font = New Font(m_Label(0).Font.FontFamily, 10F, FontStyle.Bold)
                ' Raised before StartOperation shows its success message, so the host is notified
                ' first.
                RaiseEvent CompleteProcedure()
            Else
                MessageBox.Show(TranslateResource("WalletCreateNew.NoCreationSupport", "The local save of the wallet was not successful due to a problem with the support. Change the path to continue. Alternatively, the operation will be canceled."), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            Application.DoEvents()
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Entry point called by the host after Data is set and the page is loaded. Each step runs only
    ''' while bolOK is still True, and any False ends the run with CloseWizard.
    ''' </summary>
    Public Sub StartOperation()
        Dim bolOK As Boolean = True
        ' The start time is taken before the first step, so the reported duration covers all five
        ' steps and their message boxes.
        Dim SnapTime As DateTime = Now

        lblDescription.Text = ""

        If bolOK Then bolOK = fnNetConnection()
        If bolOK Then
            bolOK = fnCreateWallet()
        End If

        If bolOK Then
            ' After remote creation succeeds, the page shows the address and enables printing,
            ' even though the later steps have not run yet.
            lblWalletID.Text = TranslateResource("WalletCreateNew.Page6.WalletID", "Address") + ": " + m_cls_WalletData.Data.ID
            btnPrintWallet.Enabled = True

            Try
                ' Encodes the wallet ID as a QR code for the page and the printout. A failure to
                ' encode only leaves the picture empty.
                Dim barcodeWriter As ZXing.IBarcodeWriter(Of Bitmap) = New ZXing.BarcodeWriter With {.Format = ZXing.BarcodeFormat.QR_CODE}
                pctQRCode.Image = New Bitmap(barcodeWriter.Write(m_cls_WalletData.Data.ID))
            Catch ex As Exception

            End Try
            Application.DoEvents()
        End If

        If bolOK Then bolOK = fnTestWallet()

        If bolOK Then bolOK = fnCreateLocalWallet()

        If bolOK Then bolOK = fnCheckNewerOperation()

        If bolOK Then
            ' The %Value% token becomes elapsed seconds with three decimals, so 2345 ms shows as
            ' "2.345". The label must still contain the token for this to have any effect.
            lblTimeOperation.Text = lblTimeOperation.Text.Replace("%Value%", (Now.Subtract(SnapTime).TotalMilliseconds / 1000).ToString("0.000"))
            lblTimeOperation.Visible = True
            MessageBox.Show(TranslateResource("WalletCreateNew.CreateSuccessfully", "Wallet create successfully"), TranslateResource("MessageBox.Info", "Information"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            lblDescription.Text = TranslateResource("WalletCreateNew.CreateSuccessfully", "Wallet create successfully")
        Else
            RaiseEvent CloseWizard()
        End If
    End Sub
#End Region

#Region "PRINT"
    ''' <summary>
    ''' Adds one progress row: an empty icon at x 20 and a label at x 50, both at y = 25 + 24 ×
    ''' bytElement. For example, bytElement 1 gives y 49 and bytElement 5 gives y 145.
    ''' </summary>
    Private Sub sbWriteLine(bytElement As Byte, strShortDescription As String)
        Dim pctTemp As New PictureBox
        Dim lblTemp As New Label

        pctTemp.Location = New Point(20, 25 + (24 * bytElement))
        pctTemp.Size = New Point(24, 24)
        pctTemp.Visible = True

        lblTemp.Location = New Point(50, 25 + (24 * bytElement))
        lblTemp.Font = New Font("Verdana", 9)
        lblTemp.Visible = True
        lblTemp.Text = strShortDescription
        lblTemp.AutoSize = True
        lblTemp.ForeColor = Color.CadetBlue
        Controls.Add(pctTemp)
        Controls.Add(lblTemp)
        ' List position follows call order, not bytElement. Load calls with 1 to 5, so the list
        ' index is bytElement − 1.
        m_Label.Add(lblTemp)
        m_Icon.Add(pctTemp)
    End Sub
#End Region

    Private Sub Page6_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Translation runs first, which also fetches the price, and then the five progress rows
        ' are created in step order.
        TranslateForm()

        sbWriteLine(1, TranslateResource("WalletCreateNew.Page6.Action1", "Network connection"))
        sbWriteLine(2, TranslateResource("WalletCreateNew.Page6.Action2", "Creating Crypto Wallet"))
        sbWriteLine(3, TranslateResource("WalletCreateNew.Page6.Action3", "Check New Wallet in Network"))
        sbWriteLine(4, TranslateResource("WalletCreateNew.Page6.Action4", "Writing Wallet in local"))
        sbWriteLine(5, TranslateResource("WalletCreateNew.Page6.Action5", "Check and sinchro transaction"))
    End Sub

    ''' <summary>
    ''' Opens the print preview maximized and modal, with this page as its owner.
    ''' </summary>
    Private Sub btnPrintWallet_Click(sender As Object, e As EventArgs) Handles btnPrintWallet.Click
        ppdMain.WindowState = FormWindowState.Maximized
        ppdMain.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Fills the print engine with both data sets, the cost label text and the QR image, and writes
    ''' page 1. HasMorePages is left unset, so the document has one page.
    ''' </summary>
    Private Sub pdMain_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles pdMain.PrintPage
        Try
            With m_cls_PrintWalletCreated
                .PrintLocalData = m_cls_WalletData.Data
                .PrintNetData = m_cls_WalletUserData
                .CostOfTransaction = lblCostOfOperation.Text
                .QrCode = pctQRCode.Image
                .WritePage(1, e)
                ' Drops the references again once the page is written, so the engine does not keep
                ' the wallet data between prints.
                .PrintNetData = Nothing
                .PrintLocalData = Nothing
            End With
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ppdMain_Load(sender As Object, e As EventArgs) Handles ppdMain.Load

    End Sub
    Private Sub sbPrintButton(sender As Object, e As EventArgs)
        ' pDialogMain and the preview share pdMain, so the printer picked here is the one used.
        ' Mono leaves the preview's controller on the document, which would print into the preview,
        ' and previews through the document's controller, so the document gets it back after printing.
        Dim clsPreviewController As Printing.PrintController = pdMain.PrintController
        If pdMain.PrintController.IsPreview Then pdMain.PrintController = New Printing.StandardPrintController
        ' The document prints only if the user confirms the printer dialog.
        If pDialogMain.ShowDialog = Windows.Forms.DialogResult.OK Then ppdMain.PrintPreviewControl.Document.Print()
        pdMain.PrintController = clsPreviewController
    End Sub

    ''' <summary>
    ''' Mono's preview dialog has a ToolBar whose button 0 is its Print, which prints nothing there.
    ''' </summary>
    Private Sub sbMonoToolBarClick(sender As Object, e As ToolBarButtonClickEventArgs)
        ' Only button 0 is rerouted to sbPrintButton. The dialog handles the other toolbar buttons
        ' as usual.
        If e.Button Is CType(sender, ToolBar).Buttons(0) Then sbPrintButton(sender, e)
    End Sub

    Private Sub ppdMain_Shown(sender As Object, e As EventArgs) Handles ppdMain.Shown
        ' Relies on the internal name of the .NET Framework preview dialog's toolbar; item 0 is its
        ' standard Print button.
        Dim tlsPreview As ToolStrip = ppdMain.Controls("toolStrip1")
        If IsNothing(tlsPreview) Then
            Dim tlbMono As ToolBar = ppdMain.Controls.OfType(Of ToolBar)().First()
            ' The dialog is shown again on each click of Print private Wallet: one handler only.
            RemoveHandler tlbMono.ButtonClick, AddressOf sbMonoToolBarClick
            AddHandler tlbMono.ButtonClick, AddressOf sbMonoToolBarClick
            Return
        End If
        ' Hides the standard Print item and adds one with the same image, wired to sbPrintButton,
        ' so printing from the preview always goes through the printer dialog.
        tlsPreview.Items(0).Visible = False

        Dim tlbPrint As ToolStripItem
        tlbPrint = tlsPreview.Items.Add(tlsPreview.Items(0).Image)
        AddHandler tlbPrint.Click, AddressOf sbPrintButton
    End Sub
End Class
