Imports LorvoZa.ModuleMain

''' <summary>
''' The start-up cascade looks for the settings file in the program's folder first, which under the
''' test runner is the runner's folder: each test removes the file it may leave there.
''' </summary>
Public Class BootstrapTests
    Implements IDisposable

    ''' <summary>
    ''' The name is the hash code of "Settings.XML" as text, in the program's folder.
    ''' EditSettingsTests reads this file after a start has saved the defaults, so it is the path
    ''' the program writes.
    ''' </summary>
    Private ReadOnly m_SettingsFile As String = IO.Path.Combine(Application.StartupPath, "Settings.XML".GetHashCode.ToString.Trim)

    ''' <summary>
    ''' xUnit builds a new instance for each test. Each test therefore begins with no settings file,
    ''' new settings and both paths empty, and Dispose deletes what the test left.
    ''' </summary>
    Public Sub New()
        IO.File.Delete(m_SettingsFile)
        TestSupport.UseStub()
        Settings = New LorvoZa.AreaEngines.SettingsEngine
        SettingPath = ""
        DataPath = ""
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        IO.File.Delete(m_SettingsFile)
    End Sub

    <Fact>
    Public Sub DefaultsAreSavedAndReadBackAtTheNextStart()
        Dim boot As New LorvoZa.AreaBootstrap.BootstrapEngine
        boot.GetCurrentSettings()
        Assert.Equal("", SettingPath)
        Assert.Equal("CHCS", Settings.Data.UseCurrency)
        Assert.Equal("EUR", Settings.Data.CurrencyCompare)
        ' With no file found, SetPathAndSettings saves the defaults in the program's folder, and
        ' the data folder follows the settings folder.
        Assert.True(boot.SetPathAndSettings())
        Assert.Equal(Application.StartupPath, SettingPath)
        Assert.Equal(SettingPath, DataPath)
        Assert.True(boot.Complete)

        Settings.Data.ForceDataPath = IO.Path.GetTempPath()
        Settings.Data.URL_Main_DNS = "http://127.0.0.1:9/dns.asmx"
        Assert.True(Settings.Save())

        ' A new engine and an empty path act as the next start, which must now find the saved file
        ' in the program's folder and take the forced data folder from it.
        Settings = New LorvoZa.AreaEngines.SettingsEngine
        SettingPath = ""
        boot = New LorvoZa.AreaBootstrap.BootstrapEngine
        boot.GetCurrentSettings()
        Assert.Equal(Application.StartupPath, SettingPath)
        Assert.Equal("http://127.0.0.1:9/dns.asmx", Settings.Data.URL_Main_DNS)
        Assert.True(boot.SetPathAndSettings())
        Assert.Equal(IO.Path.GetTempPath().Trim, DataPath)
    End Sub

    <Fact>
    Public Sub SplashFindsTheSettingsBeforeTheMainFormAndClearsSplashOnWhenGone()
        Bootstrap = New LorvoZa.AreaBootstrap.BootstrapEngine
        Dim splash As New LorvoZa.frmSplashScreen
        ' Building the splash alone runs the cascade, so both flags are set before Show; disposing
        ' the splash clears SplashOn.
        Assert.True(Bootstrap.SplashOn)
        Assert.True(Bootstrap.Complete)
        splash.Show()
        splash.Dispose()
        Assert.False(Bootstrap.SplashOn)
    End Sub

End Class
