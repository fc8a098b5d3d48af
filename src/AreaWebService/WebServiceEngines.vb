Imports System.ServiceModel

Namespace AreaWebService
    ''' <summary>
    ''' Gives the client of each network service, found through the main DNS service at
    ''' Settings.Data.URL_Main_DNS. A service of a wallet is asked of the server that holds that
    ''' wallet; the servers answer at their address followed by the service type and ".asmx".
    ''' Clients are kept by address and reused until they fault.
    ''' </summary>
    Public Class WebServiceEngines
        Private m_Clients As New Dictionary(Of String, Object)
        Private m_WalletServers As New Dictionary(Of String, String)
        Private m_NewPositionServer As String = ""

        ''' <summary>
        ''' Nothing when no address can be had, or when the server the DNS named does not answer; that
        ''' server is then reported to the DNS. ForceNewConnection drops a kept client first.
        ''' </summary>
        Public Function ConnectService(ByVal ServiceType As String, ByVal WalletID As String, ByVal ForceNewConnection As Boolean) As Object
            Dim strAddress As String
            Dim dns As CHCServiceDNS.DNSSoapClient = GetDNSService()
            If IsNothing(dns) Then Return Nothing
            If ServiceType.ToLower = "dns" Then Return dns

            Try
                If WalletID.Length > 0 Then
                    If Not m_WalletServers.ContainsKey(WalletID) Then
                        Dim strServer As String = dns.URLDedicateService("YOUR_SERVICE_TOKEN", WalletID)
                        If String.IsNullOrEmpty(strServer) Then Return Nothing
                        m_WalletServers(WalletID) = strServer
                    End If
                    strAddress = fnServiceAddress(m_WalletServers(WalletID), ServiceType)
                ElseIf ServiceType.ToLower = "privatewallet" Then
                    If m_NewPositionServer.Length = 0 Then Return Nothing
                    strAddress = fnServiceAddress(m_NewPositionServer, ServiceType)
                Else
                    strAddress = dns.URLService("YOUR_SERVICE_TOKEN", ServiceType)
                End If
            Catch ex As Exception
                Return Nothing
            End Try
            If String.IsNullOrEmpty(strAddress) Then Return Nothing

            If ForceNewConnection Then m_Clients.Remove(strAddress)
            Dim blnNew As Boolean = Not fnKeptClient(strAddress)
            Dim client As Object = fnGetClient(ServiceType, strAddress)
            If IsNothing(client) Then Return Nothing
            If blnNew Then
                Dim blnOnline As Boolean = False
                Try
                    blnOnline = client.IsOnline()
                Catch ex As Exception
                End Try
                If Not blnOnline Then
                    m_Clients.Remove(strAddress)
                    Try
                        dns.NotifyServerNotAvailable("YOUR_SERVICE_TOKEN", strAddress)
                    Catch ex As Exception
                    End Try
                    Return Nothing
                End If
            End If
            Return client
        End Function

        ''' <summary> Any failure, the DNS address missing included, answers False. </summary>
        Public Function TestService(ByVal ServiceType As String) As Boolean
            Try
                Dim client As Object = ConnectService(ServiceType, "", False)
                If IsNothing(client) Then Return False
                Return client.IsOnline()
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary> Nothing when no main DNS address is set: the program then works offline. </summary>
        Public Function GetDNSService() As CHCServiceDNS.DNSSoapClient
            Dim strAddress As String = ModuleMain.Settings.Data.URL_Main_DNS.Trim
            If strAddress.Length = 0 Then Return Nothing
            Return fnGetClient("dns", strAddress)
        End Function

        Public Function SearchAndUseServerForNewPosition() As Boolean
            Try
                m_NewPositionServer = GetDNSService().URLNewPositionService("YOUR_SERVICE_TOKEN")
                If IsNothing(m_NewPositionServer) Then m_NewPositionServer = ""
            Catch ex As Exception
                m_NewPositionServer = ""
            End Try
            Return m_NewPositionServer.Length > 0
        End Function

        ''' <summary> The wallet just created lives on the server that created it. </summary>
        Public Sub SetWalletID(ByVal ID As String)
            m_WalletServers(ID) = m_NewPositionServer
        End Sub

        Private Function fnServiceAddress(ByVal strServer As String, ByVal ServiceType As String) As String
            If String.IsNullOrEmpty(strServer) Then Return ""
            Return strServer.TrimEnd("/"c) + "/" + ServiceType.ToLower + ".asmx"
        End Function

        Private Function fnKeptClient(ByVal strAddress As String) As Boolean
            If Not m_Clients.ContainsKey(strAddress) Then Return False
            If CType(m_Clients(strAddress), ICommunicationObject).State = CommunicationState.Faulted Then
                m_Clients.Remove(strAddress)
                Return False
            End If
            Return True
        End Function

        Private Function fnGetClient(ByVal ServiceType As String, ByVal strAddress As String) As Object
            If fnKeptClient(strAddress) Then Return m_Clients(strAddress)
            Dim binding As New BasicHttpBinding
            binding.MaxReceivedMessageSize = Integer.MaxValue
            Dim address As New EndpointAddress(strAddress)
            Dim client As Object
            Select Case ServiceType.ToLower
                Case "dns"
                    client = New CHCServiceDNS.DNSSoapClient(binding, address)
                Case "currencies"
                    client = New CHCServiceCurrencies.CurrenciesSoapClient(binding, address)
                Case "releases"
                    client = New CHCServiceReleases.ReleasesSoapClient(binding, address)
                Case "pricelistservices"
                    client = New CHCServicePriceListService.PriceListServicesSoapClient(binding, address)
                Case "privatewallet"
                    client = New CHCService.WalletSoapClient(binding, address)
                Case "account"
                    client = New CHCServiceAccount.AccountSoapClient(binding, address)
                Case "clustercoin"
                    client = New CHCServiceClusterCoin.ClusterCoinSoapClient(binding, address)
                Case Else
                    Return Nothing
            End Select
            m_Clients(strAddress) = client
            Return client
        End Function
    End Class
End Namespace
