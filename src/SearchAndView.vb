''' <summary>
''' Hosts a search control, swMain, and a viewer, ShowMain, and switches which of the two is
''' visible. When swMain reports a found wallet, that wallet goes to ShowMain, its ID is announced
''' and ShowMain is run. Closing ShowMain restores the search view. ShowMain's progress events are
''' passed outward unchanged, and its key request is answered from swMain.
''' </summary>
Public Class SearchAndView
    Public Event ShowWalletID(ByVal ID As String)
    Public Event CloseMe()
    Public Event InitProgress()
    Public Event SetCurrentOperation(ByVal Num As Integer, Max As Integer, ByRef Cancel As Boolean)
    Public Event CloseProgress()
    Public ReadOnly Property CurrentWallet() As AreaEngines.WalletEngine
        Get
            Return ShowMain.CurrentDataWallet
        End Get
    End Property
    Public Sub RefreshDataWallet()
        ShowMain.RefreshDataWallet()
    End Sub
    Private Sub swMain_CloseMe() Handles swMain.CloseMe
        RaiseEvent CloseMe()
    End Sub
    Public Sub ShowDataWallet(ByRef Wallet As AreaEngines.WalletEngine)
        Try
            ' Any exception here or below is caught and ignored, so the ID event and Run can be
            ' skipped after the viewer is already visible.
            swMain.Visible = False : ShowMain.Visible = True : ShowMain.CurrentDataWallet = Wallet
            RaiseEvent ShowWalletID(Wallet.Data.ID)
            ShowMain.Run()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub swMain_WalletFound() Handles swMain.WalletFound
        ShowDataWallet(swMain.CurrentWallet)
    End Sub
    Private Sub ShowMain_Load(sender As Object, e As EventArgs) Handles ShowMain.Load

    End Sub
    Public Sub ResetPosition()
        swMain.Visible = True : ShowMain.Visible = False
    End Sub
    Private Sub ShowMain_CloseMe() Handles ShowMain.CloseMe
        ' The view is reset before CloseMe is raised.
        ResetPosition() : RaiseEvent CloseMe()
    End Sub
    Private Sub swMain_Load(sender As Object, e As EventArgs) Handles swMain.Load

    End Sub
    Private Sub ShowMain_RequestAccessKey(ByRef Value As String) Handles ShowMain.RequestAccessKey
        ' ByRef lets this handler supply the key that ShowMain requests.
        Value = swMain.AccessKey
    End Sub
    Private Sub ShowMain_InitProgress() Handles ShowMain.InitProgress
        RaiseEvent InitProgress()
    End Sub
    Private Sub ShowMain_CloseProgress() Handles ShowMain.CloseProgress
        RaiseEvent CloseProgress()
    End Sub
    Private Sub ShowMain_SetCurrentOperation(Num As Integer, Max As Integer, ByRef Cancel As Boolean) Handles ShowMain.SetCurrentOperation
        ' Cancel is ByRef in both events, so a listener setting it reaches ShowMain.
        RaiseEvent SetCurrentOperation(Num, Max, Cancel)
    End Sub
End Class
