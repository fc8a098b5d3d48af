''' <summary>
''' Opens a wallet kept in the data folder from its ID and its private access key. The file is the
''' one Page6 writes, named after the hash code of the ID and encrypted with the access key.
''' </summary>
Public Class SearchWallet
    Private m_cls_Wallet As AreaEngines.WalletEngine
    Public Event WalletFound()
    Public Event CloseMe()

    ''' <summary> The wallet of the last successful search; Nothing before one. </summary>
    Public ReadOnly Property CurrentWallet As AreaEngines.WalletEngine
        Get
            Return m_cls_Wallet
        End Get
    End Property

    Public ReadOnly Property AccessKey As String
        Get
            Return txtAccessKEY.Text
        End Get
    End Property

    Private Sub TranslateForm()
        Try
            lblTitle1.Text = TranslateResource("SearchWallet.Title", lblTitle1.Text)
            lblExplanation1.Text = TranslateResource("SearchWallet.Explanation", lblExplanation1.Text)
            lblWalletID.Text = TranslateResource("SearchWallet.WalletID", lblWalletID.Text)
            lblAccessKEY.Text = TranslateResource("SearchWallet.AccessKEY", lblAccessKEY.Text)
            chkShowPassword.Text = TranslateResource("SearchWallet.ShowPassword", chkShowPassword.Text)
            btnSearch.Text = TranslateResource("SearchWallet.Search", btnSearch.Text)
            btnClose.Text = TranslateResource("SearchWallet.Close", btnClose.Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SearchWallet_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TranslateForm()
    End Sub

    ''' <summary>
    ''' Only empty boxes are blocked. Spaces around the ID are dropped; the key is used exactly as
    ''' typed or read from the file. A failed search keeps the wallet of the last good one.
    ''' </summary>
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Dim strMessage As String = ""
        If txtWalletID.Text.Trim.Length = 0 Then
            strMessage = TranslateResource("SearchWallet.IDEmpty", "Insert the ID of a wallet")
        ElseIf txtAccessKEY.Text.Length = 0 Then
            strMessage = TranslateResource("SearchWallet.KeyEmpty", "Insert the Private KEY of the wallet")
        Else
            Dim tmp_Wallet As New AreaEngines.WalletEngine
            tmp_Wallet.FileName = IO.Path.Combine(DataPath, txtWalletID.Text.Trim.GetHashCode().ToString.Trim)
            tmp_Wallet.CryptoKEY = txtAccessKEY.Text
            ' The animation shows while the files are read and decrypted.
            pctSearch.Image = My.Resources.AnimatedSearch
            Application.DoEvents()
            If Not IO.File.Exists(tmp_Wallet.FileName) Then
                strMessage = TranslateResource("SearchWallet.NotFound", "No wallet with this ID in the data folder")
            ElseIf Not tmp_Wallet.Read() Then
                strMessage = TranslateResource("SearchWallet.KeyWrong", "Wrong Private KEY")
            Else
                m_cls_Wallet = tmp_Wallet
            End If
            pctSearch.Image = My.Resources.Search50
        End If

        If strMessage.Length > 0 Then
            MessageBox.Show(strMessage, TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            RaiseEvent WalletFound()
        End If
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        RaiseEvent CloseMe()
    End Sub

    Private Sub chkShowPassword_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowPassword.CheckedChanged
        If chkShowPassword.Checked Then
            txtAccessKEY.PasswordChar = ChrW(0)
        Else
            txtAccessKEY.PasswordChar = "*"c
        End If
    End Sub

    Private Sub btnFileAccessKey_Click(sender As Object, e As EventArgs) Handles btnFileAccessKey.Click
        If ofdMain.ShowDialog() = DialogResult.OK Then
            ' As in the other key dialogs: over 1024 bytes is refused, and the whole text is the key.
            If New IO.FileInfo(ofdMain.FileName).Length > 1024 Then
                MessageBox.Show(TranslateResource("WalletCreateNew.FileTooLong", "File too long"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            txtAccessKEY.Text = My.Computer.FileSystem.ReadAllText(ofdMain.FileName)
        End If
    End Sub
End Class
