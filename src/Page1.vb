''' <summary>
''' A page that, when loaded, replaces the text of four title and explanation label pairs and a
''' checkbox with translated resources. The caller then reads the checkbox state through
''' DontShowAgain.
''' </summary>
Public Class Page1

    ''' <summary>
    ''' Read from the checkbox on every access, so the caller sees its current state and nothing is
    ''' stored separately.
    ''' </summary>
    Public ReadOnly Property DontShowAgain() As Boolean
        Get
            Return chkDontShowInFuture.Checked
        End Get
    End Property


    Private Sub TranslateForm()

        ' Each control's current text is passed as the second argument to TranslateResource. Any
        ' exception skips the remaining assignments, so those controls keep their existing text.
        Try

            lblTitle1.Text = TranslateResource("WalletCreateNew.Page1.Section1Title", lblTitle1.Text)
            lblExplanation1.Text = TranslateResource("WalletCreateNew.Page1.Section1Detail", lblExplanation1.Text)

            lblTitle2.Text = TranslateResource("WalletCreateNew.Page1.Section2Title", lblTitle2.Text)
            lblExplanation2.Text = TranslateResource("WalletCreateNew.Page1.Section2Detail", lblExplanation2.Text)

            lblTitle3.Text = TranslateResource("WalletCreateNew.Page1.Section3Title", lblTitle3.Text)
            lblExplanation3.Text = TranslateResource("WalletCreateNew.Page1.Section3Detail", lblExplanation3.Text)

            lblTitle4.Text = TranslateResource("WalletCreateNew.Page1.Section4Title", lblTitle4.Text)
            lblExplanation4.Text = TranslateResource("WalletCreateNew.Page1.Section4Detail", lblExplanation4.Text)

            chkDontShowInFuture.Text = TranslateResource("WalletCreateNew.Page1.DontShowInFuture", chkDontShowInFuture.Text)

        Catch ex As Exception

        End Try

    End Sub
    Private Sub Page1_Load(sender As Object, e As EventArgs) Handles Me.Load
        TranslateForm()
    End Sub

End Class
