''' <summary>
''' Dialog that fills its caption and labels from the application's assembly information when it
''' loads, and closes when OK is clicked.
''' </summary>
Public NotInheritable Class frmAppInfo

    Private Sub frmAppInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Personalizza la form Finestra Informazioni in base alle informazioni dell'assembly
        Dim strTitle As String = ""
        ' An empty assembly title falls back to the assembly name without its extension, so the
        ' caption always names something.
        If My.Application.Info.Title <> "" Then
            strTitle = My.Application.Info.Title
        Else
            strTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        ' The translated prefix is joined before the {0} placeholder, e.g. "Information of MyApp".
        Me.Text = String.Format(TranslateResource("AppInfo.Information", "Information of") & " {0}", strTitle)

        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = String.Format(TranslateResource("AppInfo.Release", "Release") & " {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        Me.TextBoxDescription.Text = TranslateResource("AppInfo.Description", My.Application.Info.Description)
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
