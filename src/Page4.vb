' Collects the key for a new wallet, either typed twice or loaded from a small file, and exposes
' read-only properties that the caller queries to check it. The entry mode is kept in
' txtCommitKey.Tag: the browse handler sets it to "File" and the delete handler sets it back to
' "SimplePassword". Each paint proposes a generated password, but only while the key box is empty.
Option Compare Text

Imports System.IO

Public Class Page4
    Public ReadOnly Property KeyIntoFile As Boolean
        Get
            ' Under Option Compare Text this test ignores case, and it is true only after a file
            ' has been loaded.
            Return (txtCommitKey.Tag = "File")
        End Get
    End Property
    Public ReadOnly Property PasswordSame As Boolean
        Get
            ' CompareTo does not follow Option Compare Text, so a difference in case makes the two
            ' entries unequal.
            Return (txtCommitKey.Text.CompareTo(txtRepeatCommitKey.Text) = 0)
        End Get
    End Property
    Public ReadOnly Property PasswordEmpty As Boolean
        Get
            Return TestEmptyValue(txtCommitKey.Text)
        End Get
    End Property
    Public ReadOnly Property RepeatPasswordEmpty As Boolean
        Get
            Return TestEmptyValue(txtRepeatCommitKey.Text)
        End Get
    End Property
    Public ReadOnly Property DisposeKey As String
        Get
            Return txtCommitKey.Text
        End Get
    End Property
    Public ReadOnly Property IsComplexPassword As Boolean
        Get
            If (chkUseSecurePassword.Checked = True) Then
                ' The complexity rule is applied only when the secure-password box is checked;
                ' otherwise any key passes.
                Return ModuleMain.IsComplexPassword(txtCommitKey.Text, 8, 1, 1, 1, 1)
            Else
                Return True
            End If
        End Get
    End Property
    Private Sub TranslateForm()
        Try
            ' Each resource call gets the current designer text as its fallback, and any exception
            ' is swallowed, so labels keep their default text.
            lblTitle1.Text = TranslateResource("WalletCreateNew.Page4.Section1Title", lblTitle1.Text)
            lblExplanation1.Text = TranslateResource("WalletCreateNew.Page4.Section1Detail", lblExplanation1.Text)
            lblRepeat.Text = TranslateResource("WalletCreateNew.Page4.Repeat", lblRepeat.Text)
            chkShowAPassword.Text = TranslateResource("WalletCreateNew.Page4.ShowPassword", chkShowAPassword.Text)
            chkUseSecurePassword.Text = TranslateResource("WalletCreateNew.Page4.UseSecurePassword", chkUseSecurePassword.Text)

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' It runs on every paint, but the empty check keeps it from overwriting a typed or loaded key;
    ''' clearing the key makes the next paint fill in a new one.
    ''' </summary>
    Private Sub ProposePassword()
        If (txtCommitKey.Text.Length = 0) Then
            txtCommitKey.Text = PasswordGenerator()
            txtRepeatCommitKey.Text = txtCommitKey.Text
        End If
    End Sub
    Private Sub Page4_Load(sender As Object, e As EventArgs) Handles Me.Load
        TranslateForm()
    End Sub

    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
        If (ofdMain.ShowDialog() = DialogResult.OK) Then
            Dim f As New FileInfo(ofdMain.FileName)
            ' Files over 1024 bytes are rejected, and nothing on the page changes.
            If (f.Length > 1024) Then
                MessageBox.Show(TranslateResource("WalletCreateNew.FileTooLong", "File too long"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                txtCommitKey.Text = My.Computer.FileSystem.ReadAllText(ofdMain.FileName)
                ' File mode locks the box, enlarges it and hides and empties the repeat field, so
                ' PasswordSame then compares against an empty string.
                txtCommitKey.ReadOnly = True
                txtCommitKey.Tag = "File"
                txtCommitKey.Height = 190
                lblRepeat.Visible = False
                txtRepeatCommitKey.Visible = False
                txtRepeatCommitKey.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Restores typed entry with both fields emptied, and the next paint proposes a fresh password.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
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
        If (chkShowAPassword.Checked = True) Then
            ' Nothing sets the null character, which turns masking off so both boxes show plain
            ' text.
            txtCommitKey.PasswordChar = Nothing
            txtRepeatCommitKey.PasswordChar = Nothing
        Else
            txtCommitKey.PasswordChar = "*"c
            txtRepeatCommitKey.PasswordChar = "*"c
        End If
    End Sub

    Private Sub Page4_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint
        ProposePassword()
    End Sub
End Class
