''' <summary>
''' Edits ModuleMain.Settings.Data and saves it in the settings file the bootstrap found or created.
''' The new settings apply at the next start: the caller restarts the program after OK.
''' </summary>
Public Class frmEditSettings
    ''' <summary>
    ''' Each caption is looked up by its key with the designer text as the fallback; the one Try
    ''' covers every line, so an exception leaves that caption and all after it with their designer
    ''' text.
    ''' </summary>
    Private Sub TranslateForm()
        Try
            Me.Text = TranslateResource("EditSettings.Caption", Me.Text)
            lblLanguage.Text = TranslateResource("EditSettings.Language", lblLanguage.Text)
            lblUseCurrency.Text = TranslateResource("EditSettings.UseCurrency", lblUseCurrency.Text)
            lblCurrencyCompare.Text = TranslateResource("EditSettings.CurrencyCompare", lblCurrencyCompare.Text)
            lblURLMainDNS.Text = TranslateResource("EditSettings.URLMainDNS", lblURLMainDNS.Text)
            lblForcePathData.Text = TranslateResource("EditSettings.ForceDataPath", lblForcePathData.Text)
            chkDontShowCreateWalletInformation.Text = TranslateResource("EditSettings.DontShowCreateWalletInformation", chkDontShowCreateWalletInformation.Text)
            OK_Button.Text = TranslateResource("EditSettings.OK", OK_Button.Text)
            Cancel_Button.Text = TranslateResource("EditSettings.Cancel", Cancel_Button.Text)

        Catch ex As Exception

        End Try

    End Sub
    Private Sub frmEditSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TranslateForm()
        ' DataSource replaces the lists, so a dialog shown again does not list a currency twice.
        cmbUseCurrency.DataSource = [Enum].GetNames(GetType(EnumCurrency))
        cmbCurrencyCompare.DataSource = [Enum].GetNames(GetType(EnumCurrency))
        ' The lists are bound before the stored values are set, because binding afterwards would
        ' select each list's first entry and lose the stored currency.
        cmbLanguage.Text = Settings.Data.UseLanguage
        cmbUseCurrency.Text = Settings.Data.UseCurrency
        cmbCurrencyCompare.Text = Settings.Data.CurrencyCompare
        txtURLMainDNS.Text = Settings.Data.URL_Main_DNS
        txtForceDataPath.Text = Settings.Data.ForceDataPath
        chkDontShowCreateWalletInformation.Checked = Settings.Data.DontShowCreateWalletInformation
    End Sub

    ''' <summary>
    ''' Settings.Data takes the edited values before Save is tried, so if saving fails the in-memory
    ''' settings already hold them while the dialog stays open.
    ''' </summary>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Settings.Data.UseLanguage = cmbLanguage.Text
        Settings.Data.UseCurrency = cmbUseCurrency.Text
        Settings.Data.CurrencyCompare = cmbCurrencyCompare.Text
        ' The address and the path are trimmed, so spaces around a pasted value are not saved.
        Settings.Data.URL_Main_DNS = txtURLMainDNS.Text.Trim
        ' Empty: the data files stay in the settings folder (BootstrapEngine.SetPathAndSettings).
        Settings.Data.ForceDataPath = txtForceDataPath.Text.Trim
        Settings.Data.DontShowCreateWalletInformation = chkDontShowCreateWalletInformation.Checked
        If Not Settings.Save() Then
            MessageBox.Show(TranslateResource("EditSettings.SaveError", "The settings could not be saved"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Reached only when Save reported success, so an OK result tells the caller the settings
        ' file holds these values.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
        Dim objDlgFolder = New FolderBrowserDialog()
        objDlgFolder.Description = TranslateResource("Browse.SelectForcePath", "Select Force Data Path")
        ' The browser opens at the path already typed; cancelling it leaves the text unchanged.
        objDlgFolder.SelectedPath = txtForceDataPath.Text
        If objDlgFolder.ShowDialog() = DialogResult.OK Then txtForceDataPath.Text = objDlgFolder.SelectedPath
    End Sub
End Class
