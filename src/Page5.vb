' Holds the admin-key step of the new-wallet pages: the key is either typed twice or loaded
' read-only from a small file, and read-only properties expose it and its checks to the caller.
' Option Compare Text makes the Tag = "File" test case-insensitive, but PasswordSame uses
' String.CompareTo, which Option Compare does not affect. Each repaint proposes a generated
' password whenever the key box is empty.
Option Compare Text

Public Class Page5

    Public ReadOnly Property KeyIntoFile As Boolean
        Get
            ' True only after btnBrowse_Click has loaded a file; btnDelete_Click sets
            ' "SimplePassword", which makes it False again.
            Return (txtCommitKey.Tag = "File")
        End Get
    End Property

    Public ReadOnly Property PasswordSame As Boolean
        Get
            Return (txtCommitKey.Text.CompareTo(txtRepeatCommitKey.Text) = 0)
        End Get
    End Property

    Public ReadOnly Property PasswordEmpty As Boolean
        Get
            Return (TestEmptyValue(txtCommitKey.Text))
        End Get
    End Property

    Public ReadOnly Property RepeatPasswordEmpty As Boolean
        Get
            Return (TestEmptyValue(txtRepeatCommitKey.Text))
        End Get
    End Property

    Public ReadOnly Property AdminKey As String
        Get
            Return txtCommitKey.Text
        End Get
    End Property

    Public ReadOnly Property IsComplexPassword As Boolean
        Get
            ' With the checkbox cleared any key passes; otherwise the key must meet the fixed
            ' thresholds passed to ModuleMain.IsComplexPassword.
            If chkUseSecurePassword.Checked Then
                Return ModuleMain.IsComplexPassword(txtCommitKey.Text, 8, 1, 1, 1, 1)
            End If
            Return True
        End Get
    End Property

    Private Sub TranslateForm()
        ' Each lookup falls back to the designer text; an exception skips the remaining
        ' assignments, leaving those controls untranslated instead of failing the load.
        Try
            lblTitle1.Text = TranslateResource("WalletCreateNew.Page5.Section1Title", lblTitle1.Text)
            lblExplanation1.Text = TranslateResource("WalletCreateNew.Page5.Section1Detail", lblExplanation1.Text)

            lblRepeat.Text = TranslateResource("WalletCreateNew.Page5.Repeat", lblRepeat.Text)
            chkShowAPassword.Text = TranslateResource("WalletCreateNew.Page5.ShowPassword", chkShowAPassword.Text)
            chkUseSecurePassword.Text = TranslateResource("WalletCreateNew.Page5.UseSecurePassword", chkUseSecurePassword.Text)
        Catch ex As Exception

        End Try
    End Sub

    Public Sub ProposePassword()
        ' Filling only an empty box keeps Paint-driven calls from overwriting typed or loaded
        ' text, and copying into the repeat box makes PasswordSame True.
        If (txtCommitKey.Text.Length = 0) Then
            txtCommitKey.Text = PasswordGenerator()
            txtRepeatCommitKey.Text = txtCommitKey.Text
        End If
    End Sub

    Private Sub Page5_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TranslateForm()
    End Sub

    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
        If (ofdMain.ShowDialog() = DialogResult.OK) Then

            Dim fi As System.IO.FileInfo
            fi = New System.IO.FileInfo(ofdMain.FileName)

            ' Files over 1024 bytes are rejected before reading, leaving the current key
            ' untouched.
            If (fi.Length > 1024) Then
                MessageBox.Show(TranslateResource("WalletCreateNew.FileTooLong", "File too long"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            txtCommitKey.Text = My.Computer.FileSystem.ReadAllText(ofdMain.FileName)
            ' In file mode the key is read-only, the Tag turns KeyIntoFile on, and the repeat box
            ' is hidden and cleared because there is nothing to retype.
            txtCommitKey.ReadOnly = True
            txtCommitKey.Tag = "File"
            txtCommitKey.Height = 190
            lblRepeat.Visible = False
            txtRepeatCommitKey.Visible = False
            txtRepeatCommitKey.Text = ""
        End If
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        ' Restores typed-password mode and empties both boxes, so the next repaint fills them with
        ' a new proposed password.
        txtCommitKey.Height = 83
        txtCommitKey.Tag = "SimplePassword"
        lblRepeat.Visible = True
        txtRepeatCommitKey.Visible = True
        txtRepeatCommitKey.Text = ""
        txtCommitKey.Text = ""
        txtCommitKey.ReadOnly = False
        txtCommitKey.Focus()
    End Sub

    Private Sub chkShowAPassword_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowAPassword.CheckedChanged
        If chkShowAPassword.Checked Then
            ' An empty mask character displays the typed text; "*" hides it again.
            txtCommitKey.PasswordChar = ""
            txtRepeatCommitKey.PasswordChar = ""
        Else
            txtCommitKey.PasswordChar = "*"
            txtRepeatCommitKey.PasswordChar = "*"
        End If
    End Sub

    Private Sub Page5_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        ' Runs on every repaint, so an emptied key box is refilled the next time the page is
        ' painted.
        ProposePassword()
    End Sub
End Class
