''' <summary>
''' My.MyApplication makes the splash before frmWorkArea and disposes it once frmWorkArea has loaded,
''' before frmWorkArea_Shown. Bootstrap.SplashOn is True from its making until then, so
''' frmWorkArea_Load defers its start-up messages and the data path prompt to frmWorkArea_Shown.
''' </summary>
Public NotInheritable Class frmSplashScreen

    Public Sub New()
        InitializeComponent()
        ' The splash is made on the main thread before frmWorkArea is, while its Load runs on a
        ' thread of its own under .NET Framework (on the main thread under Mono), so the settings
        ' are found here to be known before frmWorkArea_Load.
        Bootstrap.SplashOn = True
        Bootstrap.GetCurrentSettings()
        Bootstrap.SetPathAndSettings()
    End Sub

    Private Sub frmSplashScreen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The language is read later, in frmWorkArea_Load, so these texts are the defaults.
        LabelProductName.Text = My.Application.Info.ProductName
        LabelVersion.Text = String.Format(TranslateResource("AppInfo.Release", "Release") & " {0}", My.Application.Info.Version.ToString)
        LabelLoading.Text = TranslateResource("SplashScreen.Loading", LabelLoading.Text)
    End Sub

    ''' <summary>
    ''' The application disposes the splash without closing it, so FormClosed is not raised.
    ''' </summary>
    Private Sub frmSplashScreen_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        Bootstrap.SplashOn = False
    End Sub

End Class
