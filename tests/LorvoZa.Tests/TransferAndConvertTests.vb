Imports LorvoZa.AreaEngines

''' <summary>
''' Drives frmFastConvert and frmTransferFund on the stub network through their controls. It then
''' checks labels, raw field values, the message boxes DialogAnswerer closed and the operations the
''' transfer left in both wallets.
''' </summary>
Public Class TransferAndConvertTests

    ' Index 0 of cmbTypeOfCurrency converts from the main currency. EUR is worth 5 CHCS on the stub.
    <Theory>
    <InlineData("CHCS", "§ 10", "€ 2", "€ 10", "§ 50")>
    <InlineData("EUR", "€ 10", "§ 50", "§ 10", "€ 2")>
    Public Sub FastConverterConvertsBothWays(main As String, typed As String, converted As String, reversed As String, reversedConverted As String)
        TestSupport.UseStub()
        ' The main currency is set before RefreshChangeSetting, so the form opened next has it at
        ' index 0 and the two InlineData rows cover both directions.
        LorvoZa.ModuleMain.Settings.Data.UseCurrency = main
        Assert.True(LorvoZa.ModuleMain.RefreshChangeSetting())
        Using f As New frmFastConvert
            f.Show()
            f.sfAmount.txtValue.Text = typed
            ' At 5 § to the euro, the CHCS row turns § 10 into 10 / 5 = € 2 and the EUR row turns
            ' € 10 into 10 × 5 = § 50.
            Assert.Equal(converted, f.lblBalanceAfterValue.Text)
            ' Not an amount, and more decimals than either currency takes: both put back.
            f.sfAmount.txtValue.Text = typed & "x"
            ' The separator comes from the current culture, so on any locale this text is a
            ' well-formed number that is refused only for its eleven decimals.
            f.sfAmount.txtValue.Text = typed & Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator & "12345678901"
            Assert.Equal(typed, f.sfAmount.RAWValue)

            ' Index 1 keeps the number and swaps the symbol: § 10 becomes € 10, now converted to
            ' 10 × 5 = § 50. Back at index 0 the typed text returns unchanged.
            f.cmbTypeOfCurrency.SelectedIndex = 1
            Assert.Equal(reversed, f.sfAmount.RAWValue)
            Assert.Equal(reversedConverted, f.lblBalanceAfterValue.Text)
            f.cmbTypeOfCurrency.SelectedIndex = 0
            Assert.Equal(typed, f.sfAmount.RAWValue)
        End Using
    End Sub

    <Fact>
    Public Sub TransferRefusesIncompleteInput()
        ' OpenTransfer's sender holds 100 §, since § 100 below leaves § 0. Each of the four clicks
        ' adds exactly one message, so the list shows each refusal in the order the checks meet
        ' them.
        Using f As frmTransferFund = OpenTransfer("CC-0101-TRANSFER", "transfer-key-100"), d As New DialogAnswerer()
            f.OK_Button.PerformClick()
            f.txtWalletTo.Text = "WALLET-TO"
            f.OK_Button.PerformClick()
            f.sfAmount.txtValue.Text = "§ 101"
            ' An amount above the balance has no balance after it, so the label shows ---.
            Assert.Equal("---", f.lblBalanceAfterValue.Text)
            f.OK_Button.PerformClick()
            f.sfAmount.txtValue.Text = "§ 100"
            Assert.Equal("§ 0", f.lblBalanceAfterValue.Text)
            f.OK_Button.PerformClick()
            Assert.Equal({"Insert an Address to transfer", "Insert an amount to transfer", "The amount exceeds its availability", "Insert a Dispose KEY"}, d.Messages)
            ' No click got past its checks, so the form is still open.
            Assert.True(f.Visible)

            ' An amount too large for the field is an internal failure, which disables OK.
            f.sfAmount.txtValue.Text = "§ " & New String("9"c, 400)
            Assert.False(f.OK_Button.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub TransferIsQueuedForBothWallets()
        ' CC-0102 gives this sender 200 §, so sending 70 leaves 200 − 70 = 130.
        Using f As frmTransferFund = OpenTransfer("CC-0102-TRANSFER", "transfer-key-200"), d As New DialogAnswerer()
            Dim receiver As WalletEngine = TestSupport.CreateWallet("Access-2")
            f.txtWalletTo.Text = receiver.Data.ID
            ' Typing with the caret in front of the symbol still gives § 70: the field keeps its
            ' symbol ahead of the digits.
            ClickInFrontAndType(f.sfAmount.txtValue, "70")
            Assert.Equal("§ 70", f.sfAmount.RAWValue)
            Assert.Equal("§ 130", f.lblBalanceAfterValue.Text)
            Assert.True(TestSupport.Masks(f.txtDisposeKEY))
            f.txtDisposeKEY.Text = TestSupport.DisposeKey
            f.OK_Button.PerformClick()
            Assert.Equal({"Operation complete successfully"}, d.Messages)
            ' The form closes with OK only after the success message.
            Assert.Equal(DialogResult.OK, f.DialogResult)

            TestSupport.Refresh(f.CurrentDataWallet)
            Assert.Equal("130", f.CurrentDataWallet.Data.BalanceAvailable)
            ' Last, because the debit is the newest entry of the sender's list. The receiver had
            ' no operations before, so Single holds its one credit.
            Dim debit = f.CurrentDataWallet.CurrentOperationList.Data.Last()
            Assert.Equal({"70", "TransferSent", "Debit"}, {debit.Amount, debit.Type.ToString, debit.Mode.ToString})
            TestSupport.Refresh(receiver)
            Assert.Equal("70", receiver.Data.BalanceAvailable)
            Dim credit = receiver.CurrentOperationList.Data.Single()
            Assert.Equal({"70", "TransferReceived", "Credit"}, {credit.Amount, credit.Type.ToString, credit.Mode.ToString})
        End Using
    End Sub

    ''' <summary> Shows the transfer form, as Wallet > Transfer Coin does, for a wallet recharged with the coin. </summary>
    Private Function OpenTransfer(coin As String, key As String) As frmTransferFund
        ' UseStub and RefreshChangeSetting run before the sender is created. The coin decides its
        ' balance: 100 for CC-0101, 200 for CC-0102.
        TestSupport.UseStub()
        Assert.True(LorvoZa.ModuleMain.RefreshChangeSetting())
        Dim sender As WalletEngine = TestSupport.CreateWallet("Access-1", coin, key)
        TestSupport.Refresh(sender)
        ' The wallet is set in the initializer, before Show, so the form has it from the moment it
        ' is shown.
        Dim f As New frmTransferFund With {.CurrentDataWallet = sender}
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' A click at the left edge of the field, in front of the currency symbol, then the keys typed.
    ''' </summary>
    Private Shared Sub ClickInFrontAndType(field As TextBox, keys As String)
        field.Focus()
        ' OnMouseDown, OnClick and OnMouseUp are protected on Control, so they are reached through
        ' reflection, in the order a real click raises them.
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        ' X = 1 with Y at half the height puts the click at the left edge, in front of the symbol.
        Dim click As New MouseEventArgs(MouseButtons.Left, 1, 1, field.Height \ 2, 0)
        GetType(Control).GetMethod("OnMouseDown", flags).Invoke(field, {click})
        GetType(Control).GetMethod("OnClick", flags).Invoke(field, {EventArgs.Empty})
        GetType(Control).GetMethod("OnMouseUp", flags).Invoke(field, {click})
        For Each c As Char In keys
            ' Each character goes through the TextBox's own WndProc as a character message with
            ' its code in WParam, so the box takes it as typed input at the caret. Reading Handle
            ' makes the window exist first.
            Dim m As Message = Message.Create(field.Handle, &H102, New IntPtr(AscW(c)), IntPtr.Zero)
            GetType(TextBox).GetMethod("WndProc", flags).Invoke(field, {m})
        Next
    End Sub

End Class
