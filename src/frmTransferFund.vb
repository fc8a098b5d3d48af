' Runs a dialog that moves funds from the wallet in CurrentDataWallet to an address the user
' types, which the caller must set before the form loads because loading reads its balance.
' Loading translates the captions, fills the balance labels and sets up the amount field; each
' change to the amount updates the balance-after preview. Pressing OK runs validation, then the
' service request, and closes with DialogResult.OK only when both succeed. The dispose key can be
' typed or loaded from a small file.
Imports System.IO
Public Class frmTransferFund

    'Variable
    Public CurrentDataWallet As AreaEngines.WalletEngine

    Private Sub TranslateForm()
        Try
            ' Each caption passes its current designer text as the second argument to
            ' TranslateResource. If one call throws, the empty catch skips the rest, so later
            ' controls keep their designer text.
            Me.Text = TranslateResource("TransferCoin.Title", Me.Text)
            Me.lblAddressTo.Text = TranslateResource("TransferCoin.Address1", Me.lblAddressTo.Text)
            Me.lblAddressTo2.Text = TranslateResource("TransferCoin.Address2", Me.lblAddressTo2.Text)
            Me.lblCurrentBalance.Text = TranslateResource("TransferCoin.CurrentBalance", Me.lblCurrentBalance.Text)
            Me.lblAmount.Text = TranslateResource("TransferCoin.Amount", Me.lblAmount.Text)
            Me.lblBalanceAfter.Text = TranslateResource("TransferCoin.BalanceAfter", Me.lblBalanceAfter.Text)
            Me.lblDisposeKEY.Text = TranslateResource("TransferCoin.DisposeKEY", Me.lblDisposeKEY.Text)
            Me.lblExplanation1.Text = TranslateResource("TransferCoin.DisposeKEYNote", Me.lblExplanation1.Text)
            Me.chkShowPassword.Text = TranslateResource("TransferCoin.ShowAPassword", Me.chkShowPassword.Text)
            Me.OK_Button.Text = TranslateResource("TransferCoin.OK", Me.OK_Button.Text)
            Me.Cancel_Button.Text = TranslateResource("TransferCoin.Cancel", Me.Cancel_Button.Text)

        Catch ex As Exception
        End Try
    End Sub
    Private Sub sbInitializeBalance()
        ' The main labels use the True and TriState.True formatting, and each label prefixed with
        ' "/ " shows the same figure with the False and TriState.False formatting.
        lblCurrentBalanceValue.Text = ShowCurrencyValue(Me.CurrentDataWallet.Data.BalanceAvailable, True, TriState.True, False, "")
        lblCurrentChangeInUser.Text = "/ " & ShowCurrencyValue(Me.CurrentDataWallet.Data.BalanceAvailable, False, TriState.False, False, "")
        lblChangeAmount.Text = "/ " & ShowCurrencyValue("0", False, TriState.False, False, "")
        lblBalanceAfterChangeUserLocked.Text = "/ " & ShowCurrencyValue(Me.CurrentDataWallet.Data.BalanceAvailable, False, TriState.False, False, "")
        ' The amount starts at zero, as the line above shows, so the balance after the transfer
        ' starts equal to the current balance.
        lblBalanceAfterValue.Text = lblCurrentBalanceValue.Text

        ' A subject currency uses the § symbol with whole units only; any other currency uses its
        ' own symbol with 10 decimal places.
        If ChangeCurrency.IsSubject Then
            Me.sfAmount.SymbolCurrency = "§"
            Me.sfAmount.NumOfDecimal = 0
        Else
            Me.sfAmount.SymbolCurrency = ModuleMain.ChangeCurrency.SimbolContro
            Me.sfAmount.NumOfDecimal = 10
        End If
        Me.sfAmount.NumericValue = Me.sfAmount.NumericValue

    End Sub

    Private Sub frmTransferFund_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' This order matters because sbInitializeBalance reads CurrentDataWallet, so that field
        ' must be set before the form is shown.
        TranslateForm()
        sbInitializeBalance()
        Me.sfAmount.Type = SpecialField.FieldType.Currency
    End Sub

    Private Function fnValidateData() As Boolean
        ' The checks run in order and stop at the first failure, so the user sees one message per
        ' attempt. For example, with a balance of "5" and an amount of 7, 5 - 7 = -2 fails the
        ' third check. An amount equal to the balance gives 0 and passes.
        If txtWalletTo.Text.Length = 0 Then
            MessageBox.Show(TranslateResource("TransferCoin.AddressCoinEmpty", "Insert an Address to transfer"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        ElseIf Me.sfAmount.NumericValue = 0 Then
            MessageBox.Show(TranslateResource("TransferCoin.AmountEmpty", "Insert an amount to transfer"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        ElseIf CDbl(CurrentDataWallet.Data.BalanceAvailable) - Me.sfAmount.NumericValue < 0 Then
            MessageBox.Show(TranslateResource("TransferCoin.AmountTooLarge", "The amount exceeds its availability"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        ElseIf txtDisposeKEY.Text.Length = 0 Then
            MessageBox.Show(TranslateResource("TransferCoin.DisposeKEYEmpty", "Insert a Dispose KEY"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Else
            Return True
        End If
    End Function
    Private Function fnProcessCommand() As Boolean
        Dim tmpAccountService As CHCServiceAccount.AccountSoapClient
        Dim tmpInfoToSend As CHCServiceAccount.RequestTransferFund
        Try

            ' The service is obtained for the source wallet's ID. The wallet's own balances and
            ' secure token go into the request together with the typed key and destination.
            tmpAccountService = CType(CacheServer.ConnectService("account", Me.CurrentDataWallet.Data.ID, False), CHCServiceAccount.AccountSoapClient)
            tmpInfoToSend = New CHCServiceAccount.RequestTransferFund

            tmpInfoToSend.Amount = Me.sfAmount.NumericValue.ToString
            tmpInfoToSend.AuthorizationCode = "<AUTHORIZATION_CODE>"
            tmpInfoToSend.ConvalidateKEY = Me.txtDisposeKEY.Text
            tmpInfoToSend.CurrentBalanceAvailable = Me.CurrentDataWallet.Data.BalanceAvailable
            tmpInfoToSend.CurrentBalanceLocked = Me.CurrentDataWallet.Data.BalanceLocked
            tmpInfoToSend.SecureKEY = Me.CurrentDataWallet.Data.SecureToken
            tmpInfoToSend.WalletFrom = Me.CurrentDataWallet.Data.ID
            tmpInfoToSend.WalletTO = Me.txtWalletTo.Text

            ' A False reply from TransferToWallet shows the failure message and then falls through
            ' to Return False below. Only a True reply returns True.
            If Not tmpAccountService.TransferToWallet(tmpInfoToSend) Then
                MessageBox.Show(TranslateResource("TransferCoin.DisposeError", "Problem during operation: Wallet wrong, Dispose Key wrong, Network error or Wallet corrupt"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Return True
            End If

        Catch ex As Exception
            ' Any exception, including one raised while connecting, is reported with " in
            ' ProcessCommand" appended, and the function returns False.
            MessageBox.Show(TranslateResource("GenericMessage.ErrorProcedure", "Generic Error") & " in ProcessCommand", TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            tmpAccountService = Nothing
            tmpInfoToSend = Nothing
        End Try
        Return False
    End Function
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' The form stays open on any failure, so the user can correct the input and press OK
        ' again.
        If fnValidateData() Then
            If fnProcessCommand() Then
                MessageBox.Show(TranslateResource("TransferCoin.Successfully", "Operation complete successfully"), TranslateResource("MessageBox.Info", "Information"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        End If
    End Sub

    Private Sub btnFileDisposeKey_Click(sender As Object, e As EventArgs) Handles btnFileDisposeKey.Click
        Dim tmpInfoFile As System.IO.FileInfo
        If Me.ofdMain.ShowDialog() = Windows.Forms.DialogResult.OK Then
            tmpInfoFile = New System.IO.FileInfo(Me.ofdMain.FileName)

            '--------------------------------------------------------------
            'Key file max size (1024 byte / 1 k)
            '--------------------------------------------------------------
            If tmpInfoFile.Length > 1024 Then
                MessageBox.Show(TranslateResource("WalletCreateNew.FileTooLong", "File too long"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ' The whole file becomes the key, line breaks included.
                txtDisposeKEY.Text = My.Computer.FileSystem.ReadAllText(Me.ofdMain.FileName)
            End If
        End If
    End Sub

    Private Sub chkShowPassword_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowPassword.CheckedChanged
        If chkShowPassword.Checked Then
            ' vbNullChar turns masking off, so the key is shown as plain text. Unchecking restores
            ' the "*" mask.
            txtDisposeKEY.PasswordChar = vbNullChar
        Else
            txtDisposeKEY.PasswordChar = "*"
        End If
    End Sub

    Private Sub sfAmount_Load(sender As Object, e As EventArgs) Handles sfAmount.Load

    End Sub

    Private Sub sfAmount_SystemError() Handles sfAmount.SystemError
        ' No handler in this class sets Enabled back to True, so once the field reports an error,
        ' OK stays disabled while the form is open.
        Me.OK_Button.Enabled = False
    End Sub

    Private Sub sfAmount_ChangeValue() Handles sfAmount.ChangeValue
        Try
            Dim tmpValueAmount As Double
            Dim tmpValueCurrentBalance As Double
            Dim tmpBalanceAfter As Double

            tmpValueAmount = Me.sfAmount.NumericValue
            ' The balance is read again on every change, so the preview always uses the wallet
            ' data as it is at that moment.
            lblChangeAmount.Text = "/ " & ShowCurrencyValue(CStr(tmpValueAmount), False, TriState.False, False, "")

            tmpValueCurrentBalance = CDbl(CurrentDataWallet.Data.BalanceAvailable)

            ' Example: with a balance of 10 and an amount of 3, the preview shows 7. With an
            ' amount of 12, both preview labels show "---" instead of a negative value.
            If tmpValueCurrentBalance >= tmpValueAmount Then
                tmpBalanceAfter = tmpValueCurrentBalance - tmpValueAmount
                lblBalanceAfterValue.Text = ShowCurrencyValue(CStr(tmpBalanceAfter), True, TriState.True, False, "")
                lblBalanceAfterChangeUserLocked.Text = "/ " & ShowCurrencyValue(CStr(tmpBalanceAfter), False, TriState.False, False, "")

            Else
                lblBalanceAfterValue.Text = "---"
                lblBalanceAfterChangeUserLocked.Text = "---"
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub lblSearch_Click(sender As Object, e As EventArgs) Handles lblSearch.Click

    End Sub

    Private Sub lblDisposeKEY_Click(sender As Object, e As EventArgs) Handles lblDisposeKEY.Click

    End Sub

    Private Sub lblExplanation1_Click(sender As Object, e As EventArgs) Handles lblExplanation1.Click

    End Sub

    ''' <summary>
    ''' The key text is used only when OK is pressed, through fnValidateData and fnProcessCommand,
    ''' so no work is done as it is typed.
    ''' </summary>
    Private Sub txtDisposeKEY_TextChanged(sender As Object, e As EventArgs) Handles txtDisposeKEY.TextChanged

    End Sub

End Class
