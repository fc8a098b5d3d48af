' Wizard page that collects the wallet access key, either typed twice as a password or loaded from
' a small file, and exposes read-only properties the wizard can query to validate it. Loading a
' file tags the key box "File", locks it and hides the repeat box. The delete button restores
' typed-password mode. Whenever the page paints with an empty key box, a generated password fills
' both boxes.
Option Compare Text
Imports System.IO

Public Class Page3

    Public ReadOnly Property KeyIntoFile As Boolean
        Get
            ' Option Compare Text makes this tag test case-insensitive. The tag becomes "File"
            ' only after a file loads, and btnDelete sets it back to "SimplePassword".
            Return (txtAccessKey.Tag = "File")
        End Get
    End Property
    Public ReadOnly Property PasswordSame As Boolean
        Get
            ' A zero result means the two boxes match. In file mode the repeat box is emptied, so
            ' this is false unless the loaded file was empty.
            Return txtAccessKey.Text.CompareTo(txtRepeatAccessKey.Text) = 0
        End Get
    End Property
    Public ReadOnly Property PasswordEmpty As Boolean
        Get
            Return TestEmptyValue(txtAccessKey.Text)
        End Get
    End Property
    Public ReadOnly Property RepeatPasswordEmpty As Boolean
        Get
            Return TestEmptyValue(txtRepeatAccessKey.Text)
        End Get
    End Property
    Public ReadOnly Property AccessKey As String
        Get
            Return txtAccessKey.Text
        End Get
    End Property
    Public ReadOnly Property IsComplexPassword As Boolean
        Get
            If chkUseSecurePassword.Checked Then
                ' When the secure-password box is unchecked, any key passes this check.
                Return ModuleMain.IsComplexPassword(txtAccessKey.Text, 8, 1, 1, 1, 1)
            Else
                Return True
            End If
        End Get
    End Property

    Private Sub TranslateForm()
        ' Each label's current text is passed as the fallback, and any exception is swallowed,
        ' which leaves the remaining labels untranslated.
        Try
            lblTitle1.Text = TranslateResource("WalletCreateNew.Page3.Section1Title", lblTitle1.Text)
            lblExplanation1.Text = TranslateResource("WalletCreateNew.Page3.Section1Detail", lblExplanation1.Text)

            lblRepeat.Text = TranslateResource("WalletCreateNew.Page3.Repeat", lblRepeat.Text)
            chkShowAPassword.Text = TranslateResource("WalletCreateNew.Page3.ShowPassword", chkShowAPassword.Text)
            chkUseSecurePassword.Text = TranslateResource("WalletCreateNew.Page3.UseSecurePassword", chkUseSecurePassword.Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ProposePassword()
        ' Paint fires repeatedly, so the length check keeps an existing key. After btnDelete
        ' clears the box, the next repaint proposes a fresh password.
        If txtAccessKey.Text.Length = 0 Then
            txtAccessKey.Text = PasswordGenerator()
            txtRepeatAccessKey.Text = txtAccessKey.Text
        End If
    End Sub

    Private Sub Page3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TranslateForm()
    End Sub

    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
        If ofdMain.ShowDialog() = DialogResult.OK Then
            Dim fi As New System.IO.FileInfo(ofdMain.FileName)

            ' Only files of at most 1024 bytes are accepted.
            If fi.Length > (1024) Then
                MessageBox.Show(TranslateResource("WalletCreateNew.FileTooLong", "File too long"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)

            Else
                txtAccessKey.Text = My.Computer.FileSystem.ReadAllText(ofdMain.FileName)

                txtAccessKey.ReadOnly = True
                txtAccessKey.Tag = "File"
                txtAccessKey.Height = 190

                lblRepeat.Visible = False
                txtRepeatAccessKey.Visible = False
                ' The repeat box is cleared so that no stale typed text remains alongside a file
                ' key.
                txtRepeatAccessKey.Text = ""
            End If
        End If
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        txtAccessKey.Height = 83
        txtAccessKey.Tag = "SimplePassword"

        lblRepeat.Visible = True
        txtRepeatAccessKey.Visible = True

        txtRepeatAccessKey.Text = ""

        txtAccessKey.Text = ""
        txtAccessKey.ReadOnly = False
        txtAccessKey.Focus()
    End Sub

    Private Sub chkShowAPassword_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowAPassword.CheckedChanged
        If chkShowAPassword.Checked Then
            ' ChrW(0) turns off masking, showing the plain text.
            txtAccessKey.PasswordChar = ChrW(0)
            txtRepeatAccessKey.PasswordChar = ChrW(0)
        Else
            txtAccessKey.PasswordChar = "*"c
            txtRepeatAccessKey.PasswordChar = "*"c
        End If
    End Sub

    Private Sub Page3_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        ProposePassword()
    End Sub

End Class
