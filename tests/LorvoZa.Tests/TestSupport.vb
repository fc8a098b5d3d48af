Imports LorvoZa.AreaEngines

''' <summary>
''' Points the program's shared state at the stub network server (CHC_STUB_URL, started by
''' tests/run) and a new empty data folder, and creates wallets there as Page6 does.
''' </summary>
Public Module TestSupport
    Public Const DisposeKey As String = "Dispose-Key-1"
    Public Const AdminKey As String = "Admin-Key-1"
    Public Const EurEquivalentCHCS As Decimal = 5D

    Public ReadOnly Property StubUrl() As String
        Get
            Dim url As String = Environment.GetEnvironmentVariable("CHC_STUB_URL")
            Return If(String.IsNullOrEmpty(url), "http://127.0.0.1:8731/dns.asmx", url)
        End Get
    End Property

    Public Function UseStub(Optional ByVal dnsUrl As String = Nothing) As String
        ' As My.MyApplication does at start: under Mono a service call waits on the WinForms
        ' synchronization context and, on the UI thread, can hang until its timeout.
        WindowsFormsSynchronizationContext.AutoInstall = False
        Threading.SynchronizationContext.SetSynchronizationContext(Nothing)
        LorvoZa.ModuleMain.Settings = New SettingsEngine
        LorvoZa.ModuleMain.Settings.Data.URL_Main_DNS = If(dnsUrl, StubUrl)
        LorvoZa.ModuleMain.Settings.Data.UseCurrency = "CHCS"
        LorvoZa.ModuleMain.Settings.Data.CurrencyCompare = "EUR"
        LorvoZa.ModuleMain.Settings.Data.UseLanguage = "EN"
        LorvoZa.ModuleMain.CacheServer = New LorvoZa.AreaWebService.WebServiceEngines
        LorvoZa.ModuleMain.ChangeCurrency = New LorvoZa.ModuleMain.ChangeCurrencyData
        LorvoZa.ModuleMain.WorkOffline = False
        LorvoZa.ModuleMain.HaveLanguage = False
        LorvoZa.ModuleMain.LanguageToken = New Dictionary(Of String, String)
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "lorvoza-tests", Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(folder)
        LorvoZa.ModuleMain.DataPath = folder
        LorvoZa.ModuleMain.SettingPath = folder
        LorvoZa.ModuleMain.Settings.FileName = folder
        Return folder
    End Function

    ''' <summary>
    ''' Creates a wallet on the stub and saves it in the data folder under the name Page6 gives it,
    ''' encrypted with the access key.
    ''' </summary>
    Public Function CreateWallet(ByVal accessKey As String, Optional ByVal rechargeCode As String = "", Optional ByVal unlockCode As String = "") As WalletEngine
        Dim request As New LorvoZa.CHCService.DataNewWalletParameter
        request.AdminKEY = AdminKey
        request.AuthorizationToken = "YOUR_SERVICE_TOKEN"
        request.ConsolidateKEY = DisposeKey
        request.QuestionRecovery = "First pet?"
        request.WordRecovery = "Rex"
        request.UseClusterCoin = rechargeCode
        request.ClusterCoinKEY = unlockCode
        Assert.True(LorvoZa.ModuleMain.CacheServer.SearchAndUseServerForNewPosition())
        Dim network As LorvoZa.CHCService.WalletSoapClient = LorvoZa.ModuleMain.CacheServer.ConnectService("privatewallet", "", False)
        Dim created As LorvoZa.CHCService.DataNewWalletCreated = network.CreateNew(request)
        LorvoZa.ModuleMain.CacheServer.SetWalletID(created.Identity)
        Dim wallet As New WalletEngine
        With wallet.Data
            .ID = created.Identity
            .Certificate = created.Certificate
            .Authenticity = created.AuthenticityProtocol
            .SecureToken = created.SecureToken
            .BalanceAvailable = "0"
            .BalanceLocked = "0"
            .Name = "Test wallet"
        End With
        wallet.CryptoKEY = accessKey
        wallet.FileName = IO.Path.Combine(LorvoZa.ModuleMain.DataPath, created.Identity.GetHashCode().ToString.Trim)
        Assert.True(wallet.Save())
        Return wallet
    End Function

    ''' <summary>
    ''' A wallet with the files a long-used one has: its current operation list, its archive list and
    ''' one archived page, named as RefreshWalletEngine names them.
    ''' </summary>
    Public Function CreateWalletWithLists(ByVal accessKey As String) As WalletEngine
        Dim wallet As WalletEngine = CreateWallet(accessKey)
        Dim page As New OperationEngine With {.CryptoKEY = accessKey}
        page.CreateFileName()
        page.Data.Add(New OperationEngine.SingleOperation.Operation With {.Date = #1/1/2026#, .Amount = "5", .BalanceAvailableAfter = "0"})
        Assert.True(page.Save())
        wallet.ArchiveOperationList.AddNewFile().FileName = page.FileName
        wallet.ArchiveOperationList.CreateFileName()
        wallet.Data.FileName_RegistryList = wallet.ArchiveOperationList.FileName
        wallet.CurrentOperationList.CreateFileName()
        wallet.Data.FileName_CurrentRegistry = wallet.CurrentOperationList.FileName
        Assert.True(wallet.Save())
        Assert.Equal(4, IO.Directory.GetFiles(LorvoZa.ModuleMain.DataPath).Length)
        Return wallet
    End Function

    ''' <summary> Downloads and applies the wallet's pending operations, as the wallet view does. </summary>
    Public Function Refresh(ByVal wallet As WalletEngine) As RefreshWalletEngine
        Dim engine As New RefreshWalletEngine
        engine.ServerAccount = LorvoZa.ModuleMain.CacheServer.ConnectService("account", wallet.Data.ID, False)
        engine.WalletData = wallet
        engine.DownloadAndProcessingPending()
        Return engine
    End Function
    ''' <summary>
    ''' Shows the main window as the program does once the splash has found the settings and the
    ''' data folder (call UseStub first): its Load reads the language, the exchange rate and the
    ''' release, its Shown clears ModuleMain.Bootstrap.
    ''' </summary>
    Public Function OpenWorkArea() As LorvoZa.frmWorkArea
        LorvoZa.ModuleMain.Bootstrap = New LorvoZa.AreaBootstrap.BootstrapEngine
        Dim frm As New LorvoZa.frmWorkArea
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary> Opens the wallet in the main window through Wallet > Search and Open. </summary>
    Public Sub OpenWallet(ByVal frm As LorvoZa.frmWorkArea, ByVal wallet As WalletEngine, ByVal accessKey As String)
        frm.tsmmSearchAndOpen.PerformClick()
        frm.savMain.swMain.txtWalletID.Text = wallet.Data.ID
        frm.savMain.swMain.txtAccessKEY.Text = accessKey
        frm.savMain.swMain.btnSearch.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary> True when the box draws two texts of one length alike, as a box that hides what is typed does. </summary>
    Public Function Masks(ByVal box As TextBox) As Boolean
        Dim typed As String = box.Text
        Dim drawn As New List(Of Byte())
        For Each text As String In {"Rex1", "Wolf"}
            box.Text = text
            Using image As New Drawing.Bitmap(box.Width, box.Height), stream As New IO.MemoryStream
                box.DrawToBitmap(image, New Drawing.Rectangle(0, 0, box.Width, box.Height))
                image.Save(stream, Drawing.Imaging.ImageFormat.Png)
                drawn.Add(stream.ToArray())
            End Using
        Next
        box.Text = typed
        Return drawn(0).SequenceEqual(drawn(1))
    End Function
End Module
