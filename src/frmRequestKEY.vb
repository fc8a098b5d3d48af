' A modal dialog that collects a key, typed or loaded from a small file, and checks it against the
' account web service for the wallet in CurrentWalletID. Callers set CurrentWalletID, SecureKEY
' and AdminMode before showing it. AdminMode changes the label texts and decides whether the
' request is sent as a dispose check. The dialog closes with OK only when the service authorizes
' the key, and KEYValue then returns what was entered.
Imports System.IO

Public Class frmRequestKEY
    Public CurrentWalletID As String
    Public SecureKEY As String

    Private m_bln_AdminMode As Boolean
    ''' <summary>
    ''' The setter relabels the controls at once. The stored flag is also read in OK_Button_Click,
    ''' where it is inverted into the request's IsDispose value.
    ''' </summary>
    Public Property AdminMode As Boolean
        Get

            Return m_bln_AdminMode
        End Get
        Set(value As Boolean)
            m_bln_AdminMode = value
            If m_bln_AdminMode Then
                lblDisposeKEY.Text = TranslateResource("RequestKEY.KeyName2", lblDisposeKEY.Text)
                lblExplanation1.Text = TranslateResource("RequestKEY.Explanation2", lblExplanation1.Text)
            Else
                lblDisposeKEY.Text = TranslateResource("RequestKEY.KeyName1", lblDisposeKEY.Text)
                lblExplanation1.Text = TranslateResource("RequestKEY.Explanation1", lblExplanation1.Text)
            End If
        End Set
    End Property

    Public ReadOnly Property KEYValue() As String
        Get
            Return txtDisposeKEY.Text
        End Get
    End Property


    ''' <summary>
    ''' Any translation error is swallowed, so the form still opens with whatever texts the controls
    ''' already have.
    ''' </summary>
    Private Sub TranslateForm()
        Try
            Me.Text = TranslateResource("RequestKEY.Title", Me.Text)
            chkShowPassword.Text = TranslateResource("RequestKEY.ShowPassword", chkShowPassword.Text)
            OK_Button.Text = TranslateResource("RequestKEY.OK", OK_Button.Text)
            Cancel_Button.Text = TranslateResource("RequestKEY.Cancel", Cancel_Button.Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmRequestKEY_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TranslateForm()
        ' KeyPreview lets the form receive key presses before the focused control does.
        Me.KeyPreview = True
    End Sub


    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' An empty key is rejected here, without contacting the service.
        If txtDisposeKEY.Text.Length = 0 Then
            MessageBox.Show(TranslateResource("RequestKEY.PWDEmpty", "Insert a request Key"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Try
            Dim tmp_Request As New CHCServiceAccount.CheckAuthorizationRequest
            ' The client is obtained for the "account" service and the current wallet. The request
            ' carries the typed key, the caller-supplied SecureKEY and the wallet address.
            Dim tmp_Client As CHCServiceAccount.AccountSoapClient = CType(CacheServer.ConnectService("account", CurrentWalletID, False), CHCServiceAccount.AccountSoapClient)
            tmp_Request.AuthorizationCode = "AUTHORIZATION_CODE_PLACEHOLDER"
            ' Normal mode (AdminMode False) sends IsDispose as True, and admin mode sends False.
            tmp_Request.IsDispose = Not m_bln_AdminMode
            tmp_Request.Key = txtDisposeKEY.Text
            tmp_Request.SecureKEY = SecureKEY
            tmp_Request.WalletAddress = CurrentWalletID
            ' Only a True reply sets DialogResult to OK, which closes the modal dialog. A False
            ' reply leaves the dialog open for another attempt.
            If tmp_Client.Authorize(tmp_Request) Then
                Me.DialogResult = DialogResult.OK
            Else
                MessageBox.Show(TranslateResource("RequestKEY.KeyWrong", "Wrong KEY"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(TranslateResource("GenericMessage.ErrorNetwork", "Problems of communication with the network. Try again later"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub chkShowPassword_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowPassword.CheckedChanged
        If chkShowPassword.Checked Then
            ' ChrW(0) turns masking off, so the key shows as plain text.
            txtDisposeKEY.PasswordChar = ChrW(0)
        Else
            txtDisposeKEY.PasswordChar = "*"c
        End If
    End Sub

    Private Sub btnFileDisposeKey_Click(sender As Object, e As EventArgs) Handles btnFileDisposeKey.Click
        If ofdMain.ShowDialog() = DialogResult.OK Then
            Dim tmp_File As New System.IO.FileInfo(ofdMain.FileName)
            ' Files over 1024 bytes are refused before reading. An accepted file's whole text,
            ' including any trailing newline, replaces the box contents.
            If tmp_File.Length > 1024 Then
                MessageBox.Show(TranslateResource("WalletCreateNew.FileTooLong", "File too long"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            txtDisposeKEY.Text = My.Computer.FileSystem.ReadAllText(ofdMain.FileName)
        End If
    End Sub
End Class
