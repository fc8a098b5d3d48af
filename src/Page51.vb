''' <summary>
''' Collects a question and its answer as plain text, exposing each value and an emptiness check
''' through TestEmptyValue to the caller. Only the answer box can be masked or shown.
''' </summary>
Public Class Page51

    Public ReadOnly Property QuestionEmpty As Boolean
        Get
            Return (TestEmptyValue(txtQuestion.Text))
        End Get
    End Property

    Public ReadOnly Property AnswerEmpty As Boolean
        Get
            Return (TestEmptyValue(txtAnswer.Text))
        End Get
    End Property

    Public ReadOnly Property Question As String
        Get
            Return txtQuestion.Text
        End Get
    End Property

    Public ReadOnly Property Answer As String
        Get
            Return txtAnswer.Text
        End Get
    End Property

    Private Sub TranslateForm()
        ' Lookups fall back to the designer text; any exception skips the rest, so those labels
        ' keep their original text.
        Try
            lblTitle1.Text = TranslateResource("WalletCreateNew.Page5.1.Title", lblTitle1.Text)
            lblExplanation1.Text = TranslateResource("WalletCreateNew.Page5.1.Description", lblExplanation1.Text)
            lblRepeat.Text = TranslateResource("WalletCreateNew.Page5.1.Answer", lblRepeat.Text)
            chkShowAPassword.Text = TranslateResource("WalletCreateNew.Page5.1.ShowPassword", chkShowAPassword.Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Page51_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TranslateForm()
    End Sub

    Private Sub chkShowAPassword_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowAPassword.CheckedChanged
        ' Only the answer is masked or revealed; the question box stays readable either way.
        If chkShowAPassword.Checked Then
            txtAnswer.PasswordChar = ""
        Else
            txtAnswer.PasswordChar = "*"
        End If
    End Sub

End Class
