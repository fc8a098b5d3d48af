Imports LorvoZa.ModuleMain

''' <summary>
''' Preferences saved by frmEditSettings are read back when the program starts again. Each test
''' starts the program first as My.MyApplication does (the splash finds the settings): with no
''' settings file the defaults are saved in the test runner's folder, which BootstrapTests clears.
''' </summary>
Partial Public Class BootstrapTests

    ''' <summary>
    ''' Constructing the splash runs the start-up cascade, so the empty Using block is enough. It
    ''' reads the settings file or, if there is none, saves the defaults. The new settings and empty
    ''' path keep the previous start from showing through.
    ''' </summary>
    Private Shared Sub StartProgram()
        Settings = New LorvoZa.AreaEngines.SettingsEngine
        SettingPath = ""
        Bootstrap = New LorvoZa.AreaBootstrap.BootstrapEngine
        Using splash As New frmSplashScreen
        End Using
    End Sub

    <Fact>
    Public Sub PreferencesConfirmedWithOkAreReadBackAtTheNextStart()
        StartProgram()
        Dim language As String = Settings.Data.UseLanguage
        Dim dataFolder As String = IO.Path.Combine(IO.Path.GetTempPath(), "lorvoza-preferences")
        Dim opened As String = ""
        Dim result As DialogResult
        ' The answerer is made before ShowDialog, so the form counts as a new modal form. OnDialog
        ' runs once the form is showing its loaded values, which opened records before any edit.
        Using dialogs As New DialogAnswerer, form As New frmEditSettings
            dialogs.OnDialog = Sub(f)
                                   opened = form.cmbLanguage.Text & " " & form.cmbUseCurrency.Text & " " & form.cmbCurrencyCompare.Text
                                   form.cmbLanguage.SelectedItem = "IT"
                                   form.cmbUseCurrency.SelectedItem = "EUR"
                                   form.cmbCurrencyCompare.SelectedItem = "USD"
                                   form.txtURLMainDNS.Text = TestSupport.StubUrl
                                   form.txtForceDataPath.Text = dataFolder
                                   form.chkDontShowCreateWalletInformation.Checked = True
                                   ' OK closes the dialog and saves. The second start below must
                                   ' read every edited value back, and the forced data folder must
                                   ' become DataPath.
                                   form.OK_Button.PerformClick()
                               End Sub
            result = form.ShowDialog()
        End Using
        Assert.Equal(DialogResult.OK, result)
        ' The dialog opened on the values a first start saves: the current language, CHCS and EUR.
        Assert.Equal(language & " CHCS EUR", opened)

        StartProgram()
        Assert.Equal(Application.StartupPath, SettingPath)
        Assert.Equal("IT", Settings.Data.UseLanguage)
        Assert.Equal("EUR", Settings.Data.UseCurrency)
        Assert.Equal("USD", Settings.Data.CurrencyCompare)
        Assert.Equal(TestSupport.StubUrl, Settings.Data.URL_Main_DNS)
        Assert.True(Settings.Data.DontShowCreateWalletInformation)
        Assert.Equal(dataFolder, DataPath)
    End Sub

    <Fact>
    Public Sub PreferencesCancelledLeaveTheSettingsFileAsItWas()
        StartProgram()
        ' These are the file's bytes as the start saved them. After Cancel the bytes must match,
        ' and the currency edit must not reach Settings.
        Dim saved As Byte() = IO.File.ReadAllBytes(m_SettingsFile)
        Using dialogs As New DialogAnswerer, form As New frmEditSettings
            dialogs.OnDialog = Sub(f)
                                   form.cmbUseCurrency.SelectedItem = "BTC"
                                   form.txtURLMainDNS.Text = TestSupport.StubUrl
                                   form.Cancel_Button.PerformClick()
                               End Sub
            Assert.Equal(DialogResult.Cancel, form.ShowDialog())
        End Using
        Assert.Equal(saved, IO.File.ReadAllBytes(m_SettingsFile))
        Assert.Equal("CHCS", Settings.Data.UseCurrency)
    End Sub

End Class
