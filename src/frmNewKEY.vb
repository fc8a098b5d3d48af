' Collects the current and new key for a wallet's private, dispose or admin key, then checks them
' before closing with OK so the caller can read the results through the public properties. The
' caller sets Recovery first, then Mode, which relabels the form, plus WalletAddress, SecureKEY
' and FileName, before showing it. The OK button runs four checks in a fixed order and stops at
' the first failure. Option Compare Text makes `=` string comparisons case-insensitive, but the
' repeat-key check uses CompareTo, which this option does not govern.
Option Compare Text

Public Class frmNewKEY
    ''' <summary>
    ''' WalletAddress and SecureKEY are read only when a dispose or admin key is checked with the
    ''' account service.
    ''' </summary>
    Public WalletAddress As String
    Public SecureKEY As String
    ''' <summary>
    ''' FileName is the wallet file opened when an access key is checked locally.
    ''' </summary>
    Public FileName As String
    ''' <summary>
    ''' Defaults to NotDefined until Mode is set. In that state no captions are changed and the old
    ''' key goes to the account service with IsDispose False.
    ''' </summary>
    Private m_enm_Mode As EnumFieldType
    Private m_bln_Recovery As Boolean

    Public Enum EnumFieldType
        NotDefined = 0
        AccessKEY = 1
        CommitKEY = 2
        AdminKEY = 3
    End Enum

    Public ReadOnly Property OldKEY() As String
        Get
            Return txtOldKEY.Text

        End Get
    End Property
    Public ReadOnly Property NewKEY() As String
        Get
            Return txtNewKEY.Text

        End Get
    End Property

    Public ReadOnly Property MakeBackup() As Boolean
        Get
            Return chkUseBackup.Checked
        End Get
    End Property
    ''' <summary>
    ''' The getter returns the stored enum boxed as Object. The setter converts its value back to
    ''' EnumFieldType.
    ''' </summary>
    Public Property Mode() As Object
        Get
            Return m_enm_Mode

        End Get
        Set(value As Object)
            m_enm_Mode = value
            ' Recovery must be set before this, because the dispose and admin titles read
            ' m_bln_Recovery only here. Setting it later leaves the non-recovery title.
            Select Case m_enm_Mode
                Case EnumFieldType.AccessKEY
                    Me.Text = TranslateResource("NewKEY.Title1", "Private KEY")
                    Me.lblDisposeKEY.Text = TranslateResource("NewKEY.Field1", "Private KEY")
                    Me.lblExplanation1.Text = TranslateResource("NewKEY.Explanation1", "Insert below a current Privacy KEY")
                    Me.lblTitle1.Text = TranslateResource("NewKEY.NewKEYTitle1", "New Private KEY")
                    Me.Label1.Text = TranslateResource("NewKEY.Description1", "Insert below a new Private KEY to access into the wallet")

                Case EnumFieldType.CommitKEY
                    If m_bln_Recovery Then
                        Me.Text = TranslateResource("Recovery.TitleDisposePage", "Recovery Dispose Password")
                    Else
                        Me.Text = TranslateResource("NewKEY.Title2", "Change Dispose Password")
                    End If

                    Me.lblDisposeKEY.Text = TranslateResource("NewKEY.Field2", "Dispose KEY")
                    Me.lblExplanation1.Text = TranslateResource("NewKEY.Explanation2", "Insert below a current Dispose KEY")
                    Me.lblTitle1.Text = TranslateResource("NewKEY.NewKEYTitle2", "New Dispose KEY")
                    Me.Label1.Text = TranslateResource("NewKEY.Description2", "Insert below a new Dispose KEY to authorize operation into the wallet")
                    ' Backup is forced off and locked for dispose and admin keys, so MakeBackup
                    ' can be True only in AccessKEY mode.
                    chkUseBackup.Checked = False
                    chkUseBackup.Enabled = False

                Case EnumFieldType.AdminKEY
                    If m_bln_Recovery Then

                        Me.Text = TranslateResource("Recovery.TitleAdminPage", "Recovery Admin Password")
                    Else
                        Me.Text = TranslateResource("NewKEY.Title3", "Change Admin KEY")
                    End If
                    Me.lblDisposeKEY.Text = TranslateResource("NewKEY.Field3", "Admin KEY")
                    Me.lblExplanation1.Text = TranslateResource("NewKEY.Explanation3", "Insert below a current Admin KEY")
                    Me.lblTitle1.Text = TranslateResource("NewKEY.NewKEYTitle3", "New Admin KEY")
                    Me.Label1.Text = TranslateResource("NewKEY.Description3", "Insert below a new Admin KEY to administrate own wallet")
                    chkUseBackup.Checked = False
                    chkUseBackup.Enabled = False

            End Select
        End Set
    End Property

    Public Property Recovery() As Boolean
        Get
            Return m_bln_Recovery
        End Get
        Set(value As Boolean)
            ' Only a True value disables the old-key controls. Setting False afterwards does not
            ' enable them again.
            m_bln_Recovery = value

            If value Then
                lblSearch.Enabled = False
                lblDisposeKEY.Enabled = False
                lblExplanation1.Enabled = False
                txtOldKEY.Enabled = False
                btnFileDisposeKey.Enabled = False
            End If
        End Set
    End Property

    Public ReadOnly Property KEYValue() As String
        Get
            Return txtNewKEY.Text
        End Get
    End Property

    ''' <summary>
    ''' Each fallback is the control's current designer text, so a missing resource leaves the
    ''' caption as it is. Any exception is swallowed and the form still opens.
    ''' </summary>
    Private Sub TranslateForm()
        Try
            Me.chkShowPassword.Text = TranslateResource("RequestKEY.ShowPassword", Me.chkShowPassword.Text)
            Me.chkUseSecurePassword.Text = TranslateResource("NewKEY.UseSecurePassword", Me.chkUseSecurePassword.Text)
            Me.lblRepeat.Text = TranslateResource("NewKEY.Repeat", Me.lblRepeat.Text)
            Me.chkUseBackup.Text = TranslateResource("NewKEY.MakeBackup", Me.chkUseBackup.Text)

            Me.OK_Button.Text = TranslateResource("RequestKEY.OK", Me.OK_Button.Text)
            Me.Cancel_Button.Text = TranslateResource("RequestKEY.Cancel", Me.Cancel_Button.Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmNewKEY_Load(sender As Object, e As EventArgs) Handles Me.Load

        TranslateForm()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' One checkbox unmasks or masks all three key boxes together.
    ''' </summary>
    Private Sub chkShowPassword_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowPassword.CheckedChanged
        If chkShowPassword.Checked Then
            txtOldKEY.PasswordChar = ""
            txtNewKEY.PasswordChar = ""
            txtRepeatNewKey.PasswordChar = ""
        Else
            txtOldKEY.PasswordChar = "*"
            txtNewKEY.PasswordChar = "*"
            txtRepeatNewKey.PasswordChar = "*"
        End If
    End Sub

    Private Sub btnFileDisposeKey_Click(sender As Object, e As EventArgs) Handles btnFileDisposeKey.Click
        If ofdMain.ShowDialog() = DialogResult.OK Then
            Dim oInfoFile As New IO.FileInfo(ofdMain.FileName)
            ' FileInfo.Length counts bytes, so a 1,024-byte file is accepted and a 1,025-byte file
            ' is rejected without being read.
            If oInfoFile.Length > 1024 Then
                MessageBox.Show(TranslateResource("WalletCreateNew.FileTooLong", "File too long"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ' The whole file content, including any trailing newline, becomes the old key.
                Me.txtOldKEY.Text = My.Computer.FileSystem.ReadAllText(ofdMain.FileName)
            End If
        End If
    End Sub

    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
        If ofdMain.ShowDialog() = DialogResult.OK Then
            Dim oInfoFile As New IO.FileInfo(ofdMain.FileName)
            If oInfoFile.Length > 1024 Then
                MessageBox.Show(TranslateResource("WalletCreateNew.FileTooLong", "File too long"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Me.txtNewKEY.Text = My.Computer.FileSystem.ReadAllText(ofdMain.FileName)
                ' A key loaded from a file is not typed, so the repeat box is cleared and
                ' disabled. fnPasswordSame then skips its comparison. btnDelete turns the repeat
                ' box back on.
                lblRepeat.Enabled = False
                txtRepeatNewKey.Text = ""
                txtRepeatNewKey.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' In recovery the old-key box is disabled and may stay empty. Only the new key is always
    ''' required.
    ''' </summary>
    Private Function fnAllFieldFill() As Boolean
        If Not m_bln_Recovery Then
            If Me.txtOldKEY.Text.Length = 0 Then
                MessageBox.Show(TranslateResource("NewKEY.FieldEmpty", "All fields must be entered"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
        End If

        If Me.txtNewKEY.Text.Length = 0 Then
            MessageBox.Show(TranslateResource("NewKEY.FieldEmpty", "All fields must be entered"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        Return True
    End Function

    Private Function fnPasswordSame() As Boolean
        ' CompareTo is a culture-sensitive comparison that respects case. For example, "abc"
        ' against "ABC" is nonzero and is rejected even under Option Compare Text.
        If txtRepeatNewKey.Enabled AndAlso Me.txtNewKEY.Text.CompareTo(txtRepeatNewKey.Text) <> 0 Then
            MessageBox.Show(TranslateResource("NewKEY.PasswordNotSame", "The key are different"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        Return True
    End Function
    Private Function fnComplexPassword() As Boolean
        ' The complexity test runs only when the user ticks the secure-password option. Otherwise
        ' any non-empty key passes. The error text describes the criteria as at least 8 characters
        ' with an uppercase letter, a lowercase letter, a number and a special character.
        If chkUseSecurePassword.Checked Then
            If Not IsComplexPassword(Me.txtNewKEY.Text, 8, 1, 1, 1, 1) Then
                MessageBox.Show(TranslateResource("WalletCreateNew.PasswordIsNotComplex", "The key is not respect complexity criteria (8 char/uppercase/lowercase/number/special char)"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If


            Return True
        End If


        Return True
    End Function

    ''' <summary>
    ''' Recovery skips this check entirely, since no old key is entered.
    ''' </summary>
    Private Function fnOldPasswordCorrect() As Boolean

        If m_bln_Recovery Then
            Return True
        End If

        ' An access key is checked locally: the wallet file is decrypted with the old key, and a
        ' True result from Read means the key opened it.
        If Me.Mode = EnumFieldType.AccessKEY Then

            Dim oWalletEngine As AreaEngines.WalletEngine
            Try
                oWalletEngine = New AreaEngines.WalletEngine
                oWalletEngine.CryptoKEY = Me.txtOldKEY.Text
                oWalletEngine.FileName = Me.FileName
                If oWalletEngine.Read() Then
                    Return True
                Else

                    MessageBox.Show(TranslateResource("NewKEY.OldPasswordWrong", "Old password Wrong. Retry!"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

            Catch ex As Exception
                ' This branch shows an error and leaves the function without a Return, so it
                ' yields the Boolean default False.
                MessageBox.Show(TranslateResource("GenericMessage.ErrorProcedure", "Generic Error") & " in OldPasswordCorrect", TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)

            Finally
                oWalletEngine = Nothing
            End Try
        Else
            Try


                Dim oService As CHCServiceAccount.AccountSoapClient
                ' Dispose and admin keys are checked remotely against the account service for this
                ' wallet address.
                oService = CacheServer.ConnectService("account", Me.WalletAddress, False)
                Dim oRequest As New CHCServiceAccount.CheckAuthorizationRequest
                oRequest.AuthorizationCode = "YOUR_AUTHORIZATION_CODE"
                ' The same request type serves both remaining modes. IsDispose tells the service
                ' which key Key holds.
                oRequest.IsDispose = (m_enm_Mode = EnumFieldType.CommitKEY)
                oRequest.Key = txtOldKEY.Text
                oRequest.SecureKEY = SecureKEY
                oRequest.WalletAddress = Me.WalletAddress

                If oService.Authorize(oRequest) Then
                    Return True
                Else
                    MessageBox.Show(TranslateResource("NewKEY.KeyWrong", "Wrong KEY. Retry!"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            Catch ex As Exception
                ' Any connection or service exception is reported as a network problem and counts
                ' as a failed check.
                MessageBox.Show(TranslateResource("GenericMessage.ErrorNetwork", "Problems of communication with the network. Try again later"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False

            End Try

        End If



    End Function
    ''' <summary>
    ''' The checks run from cheapest to most costly, so a remote call or file decrypt happens only
    ''' after the local field, match and complexity checks have passed.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Dim bAllCorrect As Boolean = True

        If bAllCorrect Then
            bAllCorrect = fnAllFieldFill()
        End If

        If bAllCorrect Then
            bAllCorrect = fnPasswordSame()
        End If

        If bAllCorrect Then

            bAllCorrect = fnComplexPassword()
        End If

        If bAllCorrect Then

            bAllCorrect = fnOldPasswordCorrect()
        End If

        If bAllCorrect Then
            ' Only a fully valid entry sets OK. The caller then reads NewKEY or KEYValue, which
            ' both return the new-key box, along with OldKEY and MakeBackup.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If


    End Sub

    ''' <summary>
    ''' Clears the new key and restores the repeat box, so the match check applies again to a typed
    ''' key.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        txtNewKEY.Text = ""
        lblRepeat.Enabled = True
        txtRepeatNewKey.Enabled = True
        txtRepeatNewKey.Text = ""
    End Sub
End Class
