Imports LorvoZa.AreaEngines

Public Class RefreshWalletEngineTests

    <Fact>
    Public Sub RechargeIsCreditedSavedAndNotRepeated()
        TestSupport.UseStub()
        ' The wallet is created with a recharge code and key, so the server holds a pending
        ' recharge that the refresh credits: 0 before, 150 after.
        Dim wallet As WalletEngine = TestSupport.CreateWallet("Access-1", "CC-0001-ALPHA", "alpha-key-150")
        Dim engine As RefreshWalletEngine = TestSupport.Refresh(wallet)
        Assert.Equal("150", wallet.Data.BalanceAvailable)
        Dim operation = wallet.CurrentOperationList.Data.Single()
        Assert.Equal("150", operation.Amount)
        Assert.Equal(EnumOperationType.ClusterCoinAcquired, operation.Type)
        Assert.Equal(EnumOperationMode.Credit, operation.Mode)
        Assert.Equal("0", operation.BalanceAvailableBefore)
        Assert.Equal("150", operation.BalanceAvailableAfter)

        ' A new instance reading the file proves the balance and list were saved. Another access
        ' key cannot open it.
        Dim opened As New WalletEngine With {.FileName = wallet.FileName, .CryptoKEY = "Access-1"}
        Assert.True(opened.Read())
        Assert.Equal("150", opened.Data.BalanceAvailable)
        Assert.Equal("150", opened.CurrentOperationList.Data.Single().Amount)
        Assert.False(New WalletEngine With {.FileName = wallet.FileName, .CryptoKEY = "Access-2"}.Read())

        ' A second pass finds nothing pending and returns False, so the recharge is not credited
        ' twice.
        Assert.False(engine.DownloadAndProcessingPending())
        Assert.Equal("150", wallet.Data.BalanceAvailable)
        Assert.Single(wallet.CurrentOperationList.Data)
    End Sub

    <Fact>
    Public Sub FullListIsArchivedBeforeTheNextOperation()
        TestSupport.UseStub()
        Dim wallet As WalletEngine = TestSupport.CreateWallet("Access-1", "CC-0002-BRAVO", "bravo-key-500")
        TestSupport.Refresh(wallet)
        Dim firstList As String = wallet.CurrentOperationList.FileName
        ' Together with the one recharge, these additions fill the current list to PageFile
        ' entries.
        For i As Integer = 2 To OperationEngine.PageFile
            wallet.CurrentOperationList.Data.Add(New OperationEngine.SingleOperation.Operation With {.Date = #1/1/2026#.AddDays(i), .Amount = "0"})
        Next
        Assert.True(wallet.Save())
        ' The range is kept before the next refresh, which must move the full list into the
        ' archive with this range.
        Dim fromDate As Date = wallet.CurrentOperationList.MinDate
        Dim toDate As Date = wallet.CurrentOperationList.MaxDate

        ' A second recharge of 70 is queued on the server for this wallet. The refresh credits it,
        ' 500 + 70 = 570, in a new list file.
        Dim coin As LorvoZa.CHCServiceClusterCoin.ClusterCoinSoapClient = LorvoZa.ModuleMain.CacheServer.ConnectService("clustercoin", wallet.Data.ID, False)
        Dim request As New LorvoZa.CHCServiceClusterCoin.AcquireClusterCoinToWalletData With {.AuthorizationToken = "t", .ClusterCoinAddress = "CC-0004-DELTA", .ClusterCoinKEY = "delta-key-70", .WalletAddress = wallet.Data.ID}
        Assert.True(coin.ClusterCoinToWallet(request).ResultOperation)
        TestSupport.Refresh(wallet)

        Assert.Equal("570", wallet.Data.BalanceAvailable)
        ' The archive holds one entry naming the old list file with its first and last dates. The
        ' new current list holds only the 70 operation.
        Dim archived = wallet.ArchiveOperationList.Data.Single()
        Assert.Equal(firstList, archived.FileName)
        Assert.Equal(fromDate, archived.FromDate)
        Assert.Equal(toDate, archived.ToDate)
        Assert.Equal("70", wallet.CurrentOperationList.Data.Single().Amount)
        Assert.NotEqual(firstList, wallet.CurrentOperationList.FileName)

        Dim opened As New WalletEngine With {.FileName = wallet.FileName, .CryptoKEY = "Access-1"}
        Assert.True(opened.Read())
        Assert.Equal(firstList, opened.ArchiveOperationList.Data.Single().FileName)
        Assert.Single(opened.CurrentOperationList.Data)
    End Sub

    <Fact>
    Public Sub InterruptedOperationIsCompletedFromTheRecoveryFile()
        TestSupport.UseStub()
        Dim wallet As WalletEngine = TestSupport.CreateWallet("Access-1", "CC-0003-CHARLIE", "charlie-key-1000")
        ' The pending recharge is fetched directly, before any refresh, to play the client's part
        ' up to the interruption.
        Dim account As LorvoZa.CHCServiceAccount.AccountSoapClient = LorvoZa.ModuleMain.CacheServer.ConnectService("account", wallet.Data.ID, False)
        Dim pending = account.GetPendingOperations(wallet.Data.ID, "t").Single()

        ' The client saved its recovery copy and the network consolidated, then the client stopped.
        Dim recovery As New OperationEngine.SingleOperation
        ' CreateFileName gives the recovery copy the name that a new SingleOperation also checks
        ' at the end.
        recovery.CreateFileName()
        recovery.Data = New OperationEngine.SingleOperation.Operation With {.OperationID = pending.OperationID, .Amount = pending.Amount, .Date = pending.Date, .BalanceAvailableBefore = "0", .BalanceLockedBefore = "0"}
        Assert.True(recovery.Save())
        Dim confirm As New LorvoZa.CHCServiceAccount.RequestConfirmOperation With {.AuthorizationCode = "t", .BalanceAvailable = "0", .BalanceLocked = "0", .OperationID = pending.OperationID, .SecureKEY = wallet.Data.SecureToken, .WalletAddress = wallet.Data.ID}
        ' Confirming with zero balances consolidates on the server. The refresh must then finish
        ' the operation from the recovery file, crediting 1000 and removing that file.
        Assert.True(account.ConfirmOperation(confirm).ConfirmConsolidation)

        Dim engine As RefreshWalletEngine = TestSupport.Refresh(wallet)
        Assert.Equal("1000", wallet.Data.BalanceAvailable)
        Assert.Equal("1000", wallet.CurrentOperationList.Data.Single().BalanceAvailableAfter)
        Assert.False(New OperationEngine.SingleOperation().FileExist())

        ' GetLast returns True and fills the creation, last access and last update texts.
        Assert.True(engine.GetLast())
        Assert.False(String.IsNullOrEmpty(engine.CreationDate))
        Assert.False(String.IsNullOrEmpty(engine.LastAccess))
        Assert.False(String.IsNullOrEmpty(engine.LastUpdate))
    End Sub

End Class
