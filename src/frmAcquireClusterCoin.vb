' A dialog that moves a Cluster Coin into the wallet named by CurrentWalletID, using the coin's
' address and key, either typed or loaded from a small file. OK first checks that both boxes are
' filled, then sends the address, the key and the wallet address to the clustercoin service.
' Success is shown, and the dialog closes with DialogResult.OK, only when the service reports both
' a match and a consolidation. Every failure shows a translated error and leaves the dialog open
' for another try.
Imports System.IO

Public Class frmAcquireClusterCoin

    ''' <summary>
    ''' Must be set by the caller before OK is pressed. It selects the service connection and is
    ''' also the destination wallet address.
    ''' </summary>
    Public CurrentWalletID As String

    Private Sub TranslateForm()

        ' The Catch is empty, so if one translation throws, that control and every control after
        ' it keep their designer text.
        Try

            Me.Text = TranslateResource("AcquireClusterCoin.Title", Me.Text)

            lblClusterCoinAddress.Text = TranslateResource("AcquireClusterCoin.ClusterCoinAddress", lblClusterCoinAddress.Text)
            lblClusterCoinInfo.Text = TranslateResource("AcquireClusterCoin.ClusterCoinAddressInfo", lblClusterCoinInfo.Text)

            lblAccessKEY.Text = TranslateResource("AcquireClusterCoin.ClusterCoinPassword", lblAccessKEY.Text)
            lblExplanation1.Text = TranslateResource("AcquireClusterCoin.Explanation", lblExplanation1.Text)

            chkShowPassword.Text = TranslateResource("AcquireClusterCoin.ShowPassword", chkShowPassword.Text)

            OK_Button.Text = TranslateResource("AcquireClusterCoin.OK", OK_Button.Text)
            Cancel_Button.Text = TranslateResource("AcquireClusterCoin.Cancel", Cancel_Button.Text)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub frmAcquireClusterCoin_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        TranslateForm()
        ' Form-level key events now fire before the focused control receives them.
        Me.KeyPreview = True

    End Sub

    ''' <summary>
    ''' Only checks length, so a value made of spaces passes. Stops at the first empty box, so at
    ''' most one message is shown.
    ''' </summary>
    Private Function fnVerifyInsertData() As Boolean

        'verifico che un ClusterCoin sia stato selezionato
        If txtClusterCoinID.Text.Length = 0 Then
            MessageBox.Show(TranslateResource("AcquireClusterCoin.IDEmpty", "Insert an Address of Cluster Coin"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        If txtClusterCoinPWD.Text.Length = 0 Then
            MessageBox.Show(TranslateResource("AcquireClusterCoin.PWDEmpty", "Insert a Private Key of Cluster Coin"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        Return True

    End Function

    Private Function fnSendData() As Boolean

        Dim chccarInfo As New CHCServiceClusterCoin.AcquireClusterCoinToWalletData
        ' The connection is made before the Try, so an exception from ConnectService goes to
        ' OK_Button_Click instead of showing the Generic Error message below.
        Dim ccsSource As CHCServiceClusterCoin.ClusterCoinSoapClient = CType(CacheServer.ConnectService("clustercoin", CurrentWalletID, False), CHCServiceClusterCoin.ClusterCoinSoapClient)

        Try

            chccarInfo.AuthorizationToken = "YOUR_AUTHORIZATION_TOKEN"
            chccarInfo.ClusterCoinAddress = txtClusterCoinID.Text
            chccarInfo.ClusterCoinKEY = txtClusterCoinPWD.Text
            chccarInfo.WalletAddress = CurrentWalletID

            ' One call gives both outcomes, and both flags must be True for the operation to count
            ' as done.
            Dim rarData As CHCServiceClusterCoin.ResultAcquireClusterCoin = ccsSource.ClusterCoinToWallet(chccarInfo)

            'verifico se è stato trovato un ClusterCoin con quell'address e PID
            If rarData.ResultOperation = False Then
                MessageBox.Show(TranslateResource("AcquireClusterCoin.ClusterCoinNotFound", "No match found. Cluster Coin or Private KEY wrong. Retry!"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            'verifico se è stato eseguito il consolidamento del Cluster Coin in un Wallet
            If rarData.AcquireConsolidate = False Then
                MessageBox.Show(TranslateResource("AcquireClusterCoin.ClusterCoinNotFound", "No match found. Cluster Coin or Private KEY wrong. Retry!"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            'tutto ok! 
            Return True

        Catch ex As Exception
            ' Any exception while filling or sending the request ends here and is reported as
            ' False, the same as a refused request.
            MessageBox.Show(TranslateResource("GenericMessage.ErrorProcedure", "Generic Error") & " in SendData", TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click

        ' Validation runs first, so the service is never called with an empty address or key.
        If fnVerifyInsertData() Then
            If fnSendData() Then
                MessageBox.Show(TranslateResource("AcquireClusterCoin.Successfully", "Operation complete successfully"), TranslateResource("MessageBox.Info", "Information"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        End If

    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnFileAccessKey_Click(sender As Object, e As EventArgs) Handles btnFileAccessKey.Click

        If ofdMain.ShowDialog() = Windows.Forms.DialogResult.OK Then

            'verifico che sia al massimo 1 kb
            Dim fiFileData As New FileInfo(ofdMain.FileName)

            ' The size is checked before reading, so a file over 1024 bytes leaves the current
            ' password text unchanged.
            If fiFileData.Length > 1024 Then
                MessageBox.Show(TranslateResource("WalletCreateNew.FileTooLong", "File too long"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            ' The whole file replaces the password, including any trailing newline, which the box
            ' keeps and sends as-is.
            txtClusterCoinPWD.Text = My.Computer.FileSystem.ReadAllText(ofdMain.FileName)

        End If

    End Sub

    Private Sub chkShowPassword_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowPassword.CheckedChanged

        If chkShowPassword.Checked = True Then
            ' Nothing converts to Char 0, which shows the key as plain text. Unchecking masks it
            ' again with asterisks.
            txtClusterCoinPWD.PasswordChar = Nothing
        Else
            txtClusterCoinPWD.PasswordChar = "*"c
        End If

    End Sub
End Class
