''' <summary>
''' A form page that gathers a recharge value and an unlock code and exposes their raw text and
''' emptiness checks through read-only properties. Loading translates its labels, emptying the
''' recharge box also clears the unlock code, and a checkbox toggles masking of the unlock code.
''' </summary>
Public Class Page52
    Public ReadOnly Property RechargeEmpty As Boolean
        Get
            Return TestEmptyValue(txtRecharge.Text)
        End Get
    End Property

    Public ReadOnly Property UnlockEmpty As Boolean
        Get
            Return TestEmptyValue(txtUnlockCode.Text)
        End Get
    End Property

    Public ReadOnly Property Recharge As String
        Get
            Return txtRecharge.Text
        End Get
    End Property

    Public ReadOnly Property UnlockCode As String
        Get
            Return txtUnlockCode.Text
        End Get
    End Property

    Private Sub TranslateForm()
        ' Any exception is swallowed, so labels after a failing call keep their designer text.
        Try
            lblTitle1.Text = TranslateResource("WalletCreateNew.Page5.2.Title", lblTitle1.Text)
            lblExplanation1.Text = TranslateResource("WalletCreateNew.Page5.2.Description", lblExplanation1.Text)
            lblCode.Text = TranslateResource("WalletCreateNew.Page5.2.Code", lblCode.Text)
            chkShowAPassword.Text = TranslateResource("WalletCreateNew.Page5.1.ShowPassword", chkShowAPassword.Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Page52_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TranslateForm()
    End Sub

    Private Sub txtRecharge_TextChanged(sender As Object, e As EventArgs) Handles txtRecharge.TextChanged
        ' Trim makes whitespace-only input such as "   " count as empty too.
        If txtRecharge.Text.Trim.Length = 0 Then
            txtUnlockCode.Text = ""
        End If
    End Sub

    Private Sub chkShowAPassword_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowAPassword.CheckedChanged
        If chkShowAPassword.Checked = True Then
            ' An empty string converts to the null character, which turns masking off.
            txtUnlockCode.PasswordChar = ""
        Else
            txtUnlockCode.PasswordChar = "*"
        End If
    End Sub
End Class
