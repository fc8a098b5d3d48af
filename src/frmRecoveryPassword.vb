''' <summary>
''' Fetches a wallet's recovery question from the account service and collects the user's answer to
''' it. On load, captions are translated, KeyPreview is turned on, and OK is enabled only when the
''' service returns a non-empty question. An empty reply shows an error and closes the form with
''' Cancel, while an exception shows a connection error and leaves the form open. CurrentWalletID
''' and SecureKEY must be set before the form loads because the service call reads them. After an OK
''' result, the caller reads Answer, which is then never empty.
''' </summary>
Public Class frmRecoveryPassword

    Public CurrentWalletID As String
    Public SecureKEY As String
    Private m_bln_AdminMode As Boolean
    ''' <summary>
    ''' Setting this also retitles the form. In admin mode the title comes from the admin resource;
    ''' otherwise the current title is the fallback for the dispose resource.
    ''' </summary>
    Public Property AdminMode As Boolean
        Get
            Return m_bln_AdminMode
        End Get
        Set
            m_bln_AdminMode = Value
            If m_bln_AdminMode Then
                Me.Text = TranslateResource("Recovery.AdminTitle", "Recovery Admin Password")
            Else
                Me.Text = TranslateResource("Recovery.DisposeTitle", Me.Text)
            End If
        End Set
    End Property

    Public ReadOnly Property Answer As String
        Get
            Return Me.txtAnswer.Text
        End Get
    End Property

    Private Sub TranslateForm()
        ' A failure here is swallowed, so any captions after the failing one stay untranslated.
        Try
            lblField1.Text = TranslateResource("Recovery.SecretQuestion", lblField1.Text)
            lblDescriptionQuestion.Text = TranslateResource("Recovery.Description1", lblDescriptionQuestion.Text)
            Me.lblAnswer.Text = TranslateResource("Recovery.Answer", Me.lblAnswer.Text)
            chkShowPassword.Text = TranslateResource("Recovery.ShowPassword", chkShowPassword.Text)
            Me.OK_Button.Text = TranslateResource("Recovery.OK", Me.OK_Button.Text)
            Me.Cancel_Button.Text = TranslateResource("Recovery.Cancel", Me.Cancel_Button.Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Function fnGetDataWallet() As Boolean
        Try
            Dim _S_Server As CHCServiceAccount.AccountSoapClient = CType(CacheServer.ConnectService("account", CurrentWalletID, False), CHCServiceAccount.AccountSoapClient)
            ' The returned text is shown as the secret question, and its length decides whether
            ' recovery can proceed.
            lblSecretQuestion.Text = _S_Server.GetRecoveryAnswer("SERVICE_ACCESS_KEY", CurrentWalletID, Me.SecureKEY)
            If lblSecretQuestion.Text.Length > 0 Then
                Return True
            Else
                MessageBox.Show(TranslateResource("Recovery.NoRecoveryMode", "The Wallet does not have a credential recovery mode"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
                Return False
            End If
        Catch ex As Exception
            ' Any failure in connecting or calling the service lands here, and OK stays in its
            ' designer state.
            MessageBox.Show(TranslateResource("GenericMessage.NOConnection", "Internet connection is not available. Unable to proceed"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Private Sub frmRecoveryPassword_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.TranslateForm()
        Me.KeyPreview = True
        If Me.fnGetDataWallet Then
            OK_Button.Enabled = True
        End If
    End Sub

    Private Sub chkShowPassword_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowPassword.CheckedChanged
        If chkShowPassword.Checked Then
            txtAnswer.PasswordChar = ""
        Else
            txtAnswer.PasswordChar = "*"
        End If
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' An empty answer leaves the dialog open with no message.
        If txtAnswer.Text.Length > 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub
End Class
