''' <summary>
''' A page that collects a name and an annotation as free text and translates its labels when
''' loaded. Callers read the entered values directly from the text boxes when they access the
''' properties.
''' </summary>
Public Class Page2
    ''' <summary>
    ''' Passes the raw name text to TestEmptyValue, so callers can check it before using WalletName.
    ''' </summary>
    Public ReadOnly Property NameEmpty() As Boolean
        Get
            Return TestEmptyValue(txtName.Text)
        End Get
    End Property

    Public ReadOnly Property WalletName() As String
        Get
            Return txtName.Text
        End Get
    End Property

    Public ReadOnly Property Annotation() As String
        Get
            Return txtAnnotation.Text
        End Get
    End Property

    Private Sub TranslateForm()

        ' Only the labels are translated. An exception stops the remaining assignments.
        Try

            lblTitle1.Text = TranslateResource("WalletCreateNew.Page2.Section1Title", lblTitle1.Text)
            lblExplanation1.Text = TranslateResource("WalletCreateNew.Page2.Section1Detail", lblExplanation1.Text)

            lblAnnotation.Text = TranslateResource("WalletCreateNew.Page2.Section2Title", lblAnnotation.Text)

        Catch ex As Exception

        End Try

    End Sub
    Private Sub Page2_Load(sender As Object, e As EventArgs) Handles Me.Load
        TranslateForm()
    End Sub

End Class
