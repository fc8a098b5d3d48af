Imports LorvoZa.AreaEngines

''' <summary>
''' Searches for and shows wallets through SearchAndView inside Host. It checks which panel is
''' visible, the messages shown, the IDs the view raised and the progress events of a refresh.
''' </summary>
Public Class WalletViewTests

    ''' <summary> A form holding the wallet view and answering its events as frmWorkArea does. </summary>
    Private Class Host
        Inherits Form
        ''' <summary>
        ''' WithEvents lets the Handles clauses below answer the view's events.
        ''' </summary>
        Public WithEvents View As New LorvoZa.SearchAndView
        Public ReadOnly ShownIDs As New List(Of String)
        Public ReadOnly Progress As New List(Of String)

        Public Sub New()
            ' The form is sized to the view and shown, so its panels report Visible as a user
            ' would see them.
            ClientSize = View.Size
            Controls.Add(View)
            Show()
        End Sub

        Public Sub Search(id As String, key As String)
            View.swMain.txtWalletID.Text = id
            Assert.True(TestSupport.Masks(View.swMain.txtAccessKEY))
            View.swMain.txtAccessKEY.Text = key
            View.swMain.btnSearch.PerformClick()
        End Sub

        Private Sub View_ShowWalletID(ID As String) Handles View.ShowWalletID
            ShownIDs.Add(ID)
            ' The shown ID is recorded first. Then, as frmWorkArea does, the view refreshes its
            ' wallet only when not working offline.
            If Not LorvoZa.ModuleMain.WorkOffline Then View.RefreshDataWallet()
        End Sub
        Private Sub View_InitProgress() Handles View.InitProgress
            Progress.Add("init")
        End Sub
        ''' <summary>
        ''' Cancel is left False, so the refresh runs all its steps; each step is recorded as
        ''' Num/Max.
        ''' </summary>
        Private Sub View_SetCurrentOperation(Num As Integer, Max As Integer, ByRef Cancel As Boolean) Handles View.SetCurrentOperation
            Progress.Add(Num & "/" & Max)
        End Sub
        Private Sub View_CloseProgress() Handles View.CloseProgress
            Progress.Add("close")
        End Sub
    End Class

    <Fact>
    Public Sub RightIdAndKeyShowTheWallet()
        TestSupport.UseStub()
        Dim wallet As WalletEngine = TestSupport.CreateWallet("view-access-1")
        Using host As New Host, answerer As New DialogAnswerer()
            ' The leading space shows the ID is trimmed before the search. A blank ID, as in the
            ' next test, is refused with a message.
            host.Search(" " + wallet.Data.ID, "view-access-1")
            Assert.Empty(answerer.Messages)
            Assert.Equal({wallet.Data.ID}, host.ShownIDs)
            ' A found wallet hides the search panel swMain and shows ShowMain with its ID, name
            ' and creation date.
            Assert.False(host.View.swMain.Visible)
            Assert.True(host.View.ShowMain.Visible)
            Assert.Equal(wallet.Data.ID, host.View.CurrentWallet.Data.ID)
            Assert.Equal(wallet.Data.ID, host.View.ShowMain.txtWalletID.Text)
            Assert.Equal("Test wallet", host.View.ShowMain.lblName.Text)
            Assert.Matches("^Created: \d{4}-\d\d-\d\d ", host.View.ShowMain.lblCreationDate.Text)
        End Using
    End Sub

    <Fact>
    Public Sub WrongKeyOrEmptyIdKeepTheSearchView()
        TestSupport.UseStub()
        Dim wallet As WalletEngine = TestSupport.CreateWallet("view-access-1")
        Using host As New Host, answerer As New DialogAnswerer()
            host.Search(wallet.Data.ID, "view-access-2")
            host.Search(" ", "view-access-1")
            ' Each failed search adds one message and shows nothing, so CurrentWallet stays
            ' Nothing and swMain stays visible.
            Assert.Equal({"Wrong Private KEY", "Insert the ID of a wallet"}, answerer.Messages)
            Assert.Empty(host.ShownIDs)
            Assert.True(host.View.swMain.Visible)
            Assert.Null(host.View.CurrentWallet)
        End Using
    End Sub

    <Fact>
    Public Sub RefreshShowsACreditWithItsProgress()
        TestSupport.UseStub()
        Assert.True(LorvoZa.ModuleMain.RefreshChangeSetting())
        Dim wallet As WalletEngine = TestSupport.CreateWallet("view-access-1")
        ' An archived page holding one 5 § debit is encrypted with the wallet's access key, saved
        ' and added to the archive list. The refresh must therefore list archived operations as
        ' well.
        Dim page As New OperationEngine With {.FileName = wallet.FileName + "-page", .CryptoKEY = "view-access-1"}
        page.Data.Add(New OperationEngine.SingleOperation.Operation With {.Date = #1/1/2026#, .Amount = "5", .BalanceAvailableAfter = "0", .Mode = EnumOperationMode.Debit, .Type = EnumOperationType.TransferSent})
        Assert.True(page.Save())
        wallet.ArchiveOperationList.AddNewFile().FileName = page.FileName
        Using host As New Host, answerer As New DialogAnswerer()
            ' The wallet is shown before the coin reaches it on the network, so the 100 § credit
            ' can only come from RefreshDataWallet.
            host.View.ShowDataWallet(wallet)
            Dim coin As LorvoZa.CHCServiceClusterCoin.ClusterCoinSoapClient = LorvoZa.ModuleMain.CacheServer.ConnectService("clustercoin", wallet.Data.ID, False)
            Dim request As New LorvoZa.CHCServiceClusterCoin.AcquireClusterCoinToWalletData With {.AuthorizationToken = "t", .ClusterCoinAddress = "CC-0201-VIEW", .ClusterCoinKEY = "view-key-100", .WalletAddress = wallet.Data.ID}
            Assert.True(coin.ClusterCoinToWallet(request).ResultOperation)
            ' Cleared, so only the refresh's own progress events are compared below.
            host.Progress.Clear()

            host.View.RefreshDataWallet()

            Assert.Empty(answerer.Messages)
            Assert.Equal({"init", "1/1", "close"}, host.Progress)
            Dim view As LorvoZa.ShowWallet = host.View.ShowMain
            ' 100 § at 5 § to the euro gives 20 €.
            Assert.Equal("Available balance: 100 §   (20 €)", view.lblBalanceAvailable.Text)
            ' Sub-items 1, 2 and 5 are joined per row. The new credit comes first, then the
            ' archived debit, its amount shown as -5 and its balance after as 0 §.
            Dim rows = view.lvOperations.Items.Cast(Of ListViewItem).Select(Function(r) r.SubItems(1).Text + " " + r.SubItems(2).Text + " " + r.SubItems(5).Text)
            Assert.Equal({"Cluster Coin acquired 100 § 100 §", "Transfer sent -5 § 0 §"}, rows)
        End Using
    End Sub

End Class
