''' <summary>
''' Shows one wallet: its data, balances, dates and operations. The caller sets CurrentDataWallet,
''' then calls Run; RefreshDataWallet brings the wallet up to date with the network first.
''' </summary>
Public Class ShowWallet
    Private m_cls_Wallet As AreaEngines.WalletEngine
    Private WithEvents m_cls_Refresh As AreaEngines.RefreshWalletEngine
    Private m_str_CreationDate As String = ""
    Private m_str_LastAccess As String = ""
    Private m_str_LastUpdate As String = ""
    Public Event CloseMe()
    Public Event InitProgress()
    Public Event SetCurrentOperation(ByVal Num As Integer, Max As Integer, ByRef Cancel As Boolean)
    Public Event CloseProgress()
    Public Event RequestAccessKey(ByRef Value As String)

    ''' <summary>
    ''' Setting a wallet clears the dates of the previous one; they come back with the next refresh.
    ''' </summary>
    Public Property CurrentDataWallet As AreaEngines.WalletEngine
        Get
            Return m_cls_Wallet
        End Get
        Set(value As AreaEngines.WalletEngine)
            m_cls_Wallet = value
            m_str_CreationDate = "" : m_str_LastAccess = "" : m_str_LastUpdate = ""
        End Set
    End Property

    Private Sub TranslateForm()
        Try
            lblWalletID.Text = TranslateResource("ShowWallet.WalletID", lblWalletID.Text)
            chDate.Text = TranslateResource("ShowWallet.ColumnDate", chDate.Text)
            chType.Text = TranslateResource("ShowWallet.ColumnType", chType.Text)
            chAmount.Text = TranslateResource("ShowWallet.ColumnAmount", chAmount.Text)
            chVersus.Text = TranslateResource("ShowWallet.ColumnVersus", chVersus.Text)
            chDetail.Text = TranslateResource("ShowWallet.ColumnDetail", chDetail.Text)
            chBalance.Text = TranslateResource("ShowWallet.ColumnBalance", chBalance.Text)
            btnClose.Text = TranslateResource("ShowWallet.Close", btnClose.Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ShowWallet_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TranslateForm()
    End Sub

    ''' <summary> The value in CHCS, then in the compared currency when a rate is known. </summary>
    Private Function fnBalance(strValue As String) As String
        Dim strCompared As String = ShowCurrencyValue(strValue, Not ChangeCurrency.IsSubject)
        If strCompared.Length = 0 Then Return ShowCurrencyValue(strValue, ChangeCurrency.IsSubject)
        Return ShowCurrencyValue(strValue, ChangeCurrency.IsSubject) + "   (" + strCompared + ")"
    End Function

    Private Function fnTypeName(enmType As AreaEngines.EnumOperationType) As String
        Select Case enmType
            Case AreaEngines.EnumOperationType.TransferSent
                Return TranslateResource("ShowWallet.TransferSent", "Transfer sent")
            Case AreaEngines.EnumOperationType.TransferReceived
                Return TranslateResource("ShowWallet.TransferReceived", "Transfer received")
            Case Else
                Return TranslateResource("ShowWallet.ClusterCoinAcquired", "Cluster Coin acquired")
        End Select
    End Function

    ''' <summary>
    ''' Lists the archived pages and the current one, newest first; the archived pages are read from
    ''' their files under the wallet's key.
    ''' </summary>
    Public Sub Run()
        If IsNothing(m_cls_Wallet) Then Exit Sub
        With m_cls_Wallet.Data
            lblName.Text = .Name
            lblNote.Text = .Note
            txtWalletID.Text = .ID
            lblBalanceAvailable.Text = TranslateResource("ShowWallet.BalanceAvailable", "Available balance") + ": " + fnBalance(.BalanceAvailable)
            lblBalanceLocked.Text = TranslateResource("ShowWallet.BalanceLocked", "Locked balance") + ": " + fnBalance(.BalanceLocked)
        End With
        lblCreationDate.Text = TranslateResource("ShowWallet.CreationDate", "Created") + ": " + m_str_CreationDate
        lblLastAccess.Text = TranslateResource("ShowWallet.LastAccess", "Last access") + ": " + m_str_LastAccess
        lblLastUpdate.Text = TranslateResource("ShowWallet.LastUpdate", "Last update") + ": " + m_str_LastUpdate

        Dim lstOperation As New List(Of AreaEngines.OperationEngine.SingleOperation.Operation)(m_cls_Wallet.CurrentOperationList.Data)
        For Each ItemOperation In m_cls_Wallet.ArchiveOperationList.Data
            Dim clsPage As New AreaEngines.OperationEngine With {.FileName = UniformatePath(m_cls_Wallet.FileName, ItemOperation.FileName), .CryptoKEY = m_cls_Wallet.CryptoKEY}
            If clsPage.Read() Then lstOperation.AddRange(clsPage.Data)
        Next

        lvOperations.BeginUpdate()
        lvOperations.Items.Clear()
        For Each clsOperation In lstOperation.OrderByDescending(Function(o) o.Date)
            Dim strAmount As String = ShowCurrencyValue(clsOperation.Amount, ChangeCurrency.IsSubject)
            If clsOperation.Mode = AreaEngines.EnumOperationMode.Debit Then strAmount = "-" + strAmount
            lvOperations.Items.Add(New ListViewItem(New String() {clsOperation.Date.ToString("g"), fnTypeName(clsOperation.Type), strAmount, clsOperation.VersusOther, clsOperation.Detail, ShowCurrencyValue(clsOperation.BalanceAvailableAfter, ChangeCurrency.IsSubject)}))
        Next
        lvOperations.EndUpdate()
    End Sub

    ''' <summary>
    ''' Downloads and applies the pending operations (the engine saves the wallet), reads the dates
    ''' and shows the result. Without a wallet nothing happens; without the account service a message
    ''' is shown and the view stays as it was. A wallet held without its key, which saving needs,
    ''' gets it from the host.
    ''' </summary>
    Public Sub RefreshDataWallet()
        If IsNothing(m_cls_Wallet) Then Exit Sub
        If m_cls_Wallet.CryptoKEY.Length = 0 Then RaiseEvent RequestAccessKey(m_cls_Wallet.CryptoKEY)
        Try
            m_cls_Refresh = New AreaEngines.RefreshWalletEngine
            m_cls_Refresh.ServerAccount = CacheServer.ConnectService("account", m_cls_Wallet.Data.ID, False)
            If IsNothing(m_cls_Refresh.ServerAccount) Then
                MessageBox.Show(TranslateResource("GenericMessage.ErrorNetwork", "Problems of communication with the network. Try again later"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            m_cls_Refresh.WalletData = m_cls_Wallet
            m_cls_Refresh.DownloadAndProcessingPending()
            If m_cls_Refresh.GetLast() Then
                m_str_CreationDate = m_cls_Refresh.CreationDate
                m_str_LastAccess = m_cls_Refresh.LastAccess
                m_str_LastUpdate = m_cls_Refresh.LastUpdate
            End If
            Run()
        Catch ex As Exception
            MessageBox.Show(TranslateResource("GenericMessage.ErrorProcedure", "Generic Error") + " in Refresh Wallet", TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            m_cls_Refresh = Nothing
        End Try
    End Sub

    Private Sub m_cls_Refresh_InitializeOperation() Handles m_cls_Refresh.InitializeOperation
        RaiseEvent InitProgress()
    End Sub

    Private Sub m_cls_Refresh_NewOperation(Value As Integer, Number As Integer, ByRef Cancel As Boolean) Handles m_cls_Refresh.NewOperation
        RaiseEvent SetCurrentOperation(Value, Number, Cancel)
    End Sub

    Private Sub m_cls_Refresh_CloseOperation() Handles m_cls_Refresh.CloseOperation
        RaiseEvent CloseProgress()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        RaiseEvent CloseMe()
    End Sub
End Class
