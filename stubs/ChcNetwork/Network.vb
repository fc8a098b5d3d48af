' The network's state and the work of each operation: seed data, the in-memory ledger of wallets,
' the pending operations, the used Cluster Coins and the reports of servers not available.
Imports System.Globalization
Imports System.IO
Imports System.Security.Cryptography
Imports System.Xml
Imports System.Xml.Linq

Friend Class Wallet
    Public Identity, Certificate, AuthenticityProtocol, SecureToken As String
    Public AdminKey, DisposeKey, Question, Answer As String
    Public Available, Locked As Decimal
    Public Created, LastAccess, LastUpdate As Date
End Class

Friend Class Operation
    Public ID, Wallet, Type, Mode As String
    Public [Date] As Date
    Public Amount As Decimal
    Public VersusOther, Detail, StoreAuthenticityCode As String
    Public Consolidated As Boolean
End Class

Friend Class Coin
    Public Address, Key As String
    Public Amount As Decimal
End Class

Friend Class Network

    Public Shared ReadOnly Ns As XNamespace = "LorvoZa"

    Private ReadOnly ServiceTypes As ICollection(Of String)
    Private ReadOnly Currencies As New List(Of String())
    Private ReleaseMinimum As String = ""
    Private ReadOnly Prices As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly Coins As New Dictionary(Of String, Coin)

    Private ReadOnly Wallets As New Dictionary(Of String, Wallet)
    Private ReadOnly Pending As New List(Of Operation)
    Private ReadOnly UsedCoins As New HashSet(Of String)
    Private ReadOnly Reports As New List(Of String)

    Public Sub New(seedFile As String, serviceTypes As ICollection(Of String))
        Me.ServiceTypes = serviceTypes
        For Each line As String In File.ReadAllLines(seedFile)
            Dim f As String() = line.Split({" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
            If f.Length = 0 OrElse f(0).StartsWith("#") Then Continue For
            Select Case f(0).ToLowerInvariant()
                Case "currency" : Currencies.Add({f(1), f(2), f(3)})
                Case "release" : ReleaseMinimum = f(1)
                Case "price" : Prices(f(1)) = f(2)
                Case "clustercoin" : Coins(f(1)) = New Coin With {.Address = f(1), .Key = f(2), .Amount = Whole(f(3)).Value}
                Case Else : Throw New InvalidDataException("Unknown seed record: " & line)
            End Select
        Next
    End Sub

    Public Function Answer(op As String, rq As XElement, server As String) As Object
        Select Case op
            Case "IsOnline" : Return Result(op, True)

            ' dns
            Case "URLService"
                Dim type As String = S(rq, "ServiceType").ToLowerInvariant()
                Return Result(op, If(ServiceTypes.Contains(type), server & type & ".asmx", Nothing))
            Case "URLDedicateService", "URLNewPositionService"
                ' This is the only server, so it holds every wallet and takes every new one.
                Return Result(op, server)
            Case "NotifyServerNotAvailable"
                Reports.Add(Now.ToString("s") & " " & S(rq, "URLService"))
                Console.WriteLine("Reported not available: " & S(rq, "URLService"))
                Return Result(op, True)

            ' privatewallet
            Case "CreateNew" : Return CreateNew(rq)
            Case "Exist" : Return Result(op, Wallets.ContainsKey(S(rq, "Identity")))
            Case "RoolbackCreation"
                Dim w As Wallet = Find(S(rq, "Identity"), S(rq, "SecureToken"))
                Dim ok As Boolean = w IsNot Nothing AndAlso Same(w.AdminKey, S(rq, "AdminKey")) AndAlso Same(w.DisposeKey, S(rq, "ConsolidateKey"))
                If ok Then Remove(w)
                Return Result(op, ok)

            ' account
            Case "GetPendingOperations"
                Dim id As String = S(rq, "WalletAddress")
                Touch(id)
                Return New XElement(Ns + "GetPendingOperationsResult",
                                    Pending.Where(Function(o) o.Wallet = id AndAlso Not o.Consolidated).Select(AddressOf PendingXml))
            Case "ConfirmOperation" : Return ConfirmOperation(rq.Element(Ns + "Request"))
            Case "CompleteTrascription"
                Dim id As String = S(rq, "WalletAddress")
                If Not Wallets.ContainsKey(id) Then Return Result(op, False)
                Touch(id)
                Pending.RemoveAll(Function(o) o.Wallet = id AndAlso o.Consolidated)
                Return Result(op, True)
            Case "RecoveryLastOperation"
                Dim w As Wallet = Find(S(rq, "WalletAddress"), S(rq, "SecureKEY"))
                ' Balances that moved since the old ones mean the interrupted operation was applied.
                Dim moved As Boolean = w IsNot Nothing AndAlso Not SameBalances(w, S(rq, "OldBalanceAvailable"), S(rq, "OldBalanceLocked"))
                Return New XElement(Ns + "RecoveryLastOperationResult",
                                    El("BalanceAvailable", If(moved, Amount(w.Available), "")),
                                    El("BalanceLocked", If(moved, Amount(w.Locked), "")))
            Case "TransferToWallet" : Return Result(op, TransferToWallet(rq.Element(Ns + "Request")))
            Case "Authorize"
                Dim r As XElement = rq.Element(Ns + "Request")
                Dim w As Wallet = Find(S(r, "WalletAddress"), S(r, "SecureKEY"))
                Return Result(op, w IsNot Nothing AndAlso Same(If(B(r, "IsDispose"), w.DisposeKey, w.AdminKey), S(r, "Key")))
            Case "CheckIntegrity"
                Dim r As XElement = rq.Element(Ns + "Request")
                Dim w As Wallet = Find(S(r, "WalletAddress"), S(r, "SecureKEY"))
                Return Result(op, w IsNot Nothing AndAlso SameBalances(w, S(r, "BalanceAvailable"), S(r, "BalanceLocked")))
            Case "RemoveWalet"
                Dim r As XElement = rq.Element(Ns + "Request")
                Dim w As Wallet = Find(S(r, "WalletAddress"), S(r, "SecureKEY"))
                Dim ok As Boolean = w IsNot Nothing AndAlso Same(w.AdminKey, S(r, "AdministrationKEY")) AndAlso Same(w.DisposeKey, S(r, "ConsolidateKEY"))
                If ok Then Remove(w)
                Return Result(op, ok)
            Case "ChangePassword"
                Dim r As XElement = rq.Element(Ns + "Request")
                Dim w As Wallet = Find(S(r, "WalletAddress"), S(r, "SecureKEY"))
                Dim ok As Boolean = w IsNot Nothing AndAlso Same(If(B(r, "IsDispose"), w.DisposeKey, w.AdminKey), S(r, "OldPassword")) AndAlso S(r, "NewPassword").Length > 0
                If ok Then SetKey(w, B(r, "IsDispose"), S(r, "NewPassword"))
                Return Result(op, ok)
            Case "GetRecoveryAnswer"
                Dim w As Wallet = Find(S(rq, "WalletAddress"), S(rq, "SecureKEY"))
                Return Result(op, If(w Is Nothing OrElse w.Answer.Length = 0, "", w.Question))
            Case "RecoveryPassword"
                Dim r As XElement = rq.Element(Ns + "Request")
                Dim w As Wallet = Find(S(r, "WalletAddress"), S(r, "SecureKEY"))
                Dim ok As Boolean = w IsNot Nothing AndAlso w.Answer.Length > 0 AndAlso Same(w.Answer, S(r, "Answer")) AndAlso S(r, "NewPassword").Length > 0
                If ok Then SetKey(w, B(r, "IsDispose"), S(r, "NewPassword"))
                Return {Result(op, ok), Echo(r)}
            Case "GetLastDate"
                Dim w As Wallet = Nothing
                If Not Wallets.TryGetValue(S(rq, "WalletAddress"), w) Then Throw New InvalidOperationException("Unknown wallet")
                Return New XElement(Ns + "GetLastDateResult", El("CreationDate", Shown(w.Created)), El("LastAccess", Shown(w.LastAccess)), El("LastUpdate", Shown(w.LastUpdate)))

            ' clustercoin
            Case "ClusterCoinToWallet"
                Dim r As XElement = rq.Element(Ns + "Request")
                Dim coin As Coin = Nothing
                Dim found As Boolean = Coins.TryGetValue(S(r, "ClusterCoinAddress"), coin) AndAlso Same(coin.Key, S(r, "ClusterCoinKEY")) AndAlso Not UsedCoins.Contains(coin.Address)
                Dim consolidate As Boolean = found AndAlso Wallets.ContainsKey(S(r, "WalletAddress"))
                If consolidate Then CreditCoin(S(r, "WalletAddress"), coin)
                Return {New XElement(Ns + "ClusterCoinToWalletResult", El("ResultOperation", found), El("AcquireConsolidate", consolidate)), Echo(r)}

            ' currencies, releases, pricelistservices
            Case "GetAllCurrencies"
                Return New XElement(Ns + "GetAllCurrenciesResult", Currencies.Select(Function(c) CurrencyXml("Currency", c)))
            Case "GetCurrencyValue"
                Dim c As String() = Currencies.FirstOrDefault(Function(x) String.Equals(x(0), S(rq, "ShortName"), StringComparison.OrdinalIgnoreCase))
                Return If(c Is Nothing, Nothing, CurrencyXml("GetCurrencyValueResult", c))
            Case "GetReleases"
                Return New XElement(Ns + "GetReleasesResult", El("ReleaseMinimum", ReleaseMinimum))
            Case "GetServicePrice"
                Dim price As String = Nothing
                If Not Prices.TryGetValue(S(rq, "ServiceName"), price) Then Return Nothing
                Return New XElement(Ns + "GetServicePriceResult", El("EquivalentCHCS", price))
        End Select
        Throw New InvalidOperationException("No operation " & op)
    End Function

    Private Function CreateNew(rq As XElement) As Object
        Dim r As XElement = rq.Element(Ns + "Request")
        ' Both keys are needed to dispose of and administer the wallet later; without them no wallet.
        If S(r, "AdminKEY").Length = 0 OrElse S(r, "ConsolidateKEY").Length = 0 Then Return Echo(r)
        Dim w As New Wallet With {
            .Identity = "CHC" & Token(20), .Certificate = Token(32), .AuthenticityProtocol = "CHCAP-" & Token(8), .SecureToken = Token(32),
            .AdminKey = S(r, "AdminKEY"), .DisposeKey = S(r, "ConsolidateKEY"), .Question = S(r, "QuestionRecovery"), .Answer = S(r, "WordRecovery"),
            .Created = Now, .LastAccess = Now, .LastUpdate = Now}
        Wallets.Add(w.Identity, w)
        Console.WriteLine("Wallet created: " & w.Identity)
        Dim coin As Coin = Nothing
        If Coins.TryGetValue(S(r, "UseClusterCoin"), coin) AndAlso Same(coin.Key, S(r, "ClusterCoinKEY")) AndAlso Not UsedCoins.Contains(coin.Address) Then
            CreditCoin(w.Identity, coin)
        End If
        Return {New XElement(Ns + "CreateNewResult", El("Identity", w.Identity), El("Certificate", w.Certificate),
                             El("AuthenticityProtocol", w.AuthenticityProtocol), El("SecureToken", w.SecureToken)), Echo(r)}
    End Function

    Private Function ConfirmOperation(r As XElement) As XElement
        Dim w As Wallet = Find(S(r, "WalletAddress"), S(r, "SecureKEY"))
        Dim o As Operation = Pending.FirstOrDefault(Function(x) x.ID = S(r, "OperationID") AndAlso Not x.Consolidated)
        Dim ok As Boolean = w IsNot Nothing AndAlso o IsNot Nothing AndAlso o.Wallet = w.Identity AndAlso SameBalances(w, S(r, "BalanceAvailable"), S(r, "BalanceLocked"))
        If ok AndAlso o.Mode = "Debit" Then ok = w.Available >= o.Amount
        If Not ok Then Return New XElement(Ns + "ConfirmOperationResult", El("ConfirmConsolidation", False))
        w.Available += If(o.Mode = "Credit", o.Amount, -o.Amount)
        w.LastUpdate = Now
        o.Consolidated = True
        Return New XElement(Ns + "ConfirmOperationResult", El("ConfirmConsolidation", True),
                            El("NewBalanceAvailable", Amount(w.Available)), El("NewBalanceLocked", Amount(w.Locked)))
    End Function

    Private Function TransferToWallet(r As XElement) As Boolean
        Dim from As Wallet = Find(S(r, "WalletFrom"), S(r, "SecureKEY"))
        Dim toId As String = S(r, "WalletTO")
        Dim value As Decimal? = Whole(S(r, "Amount"))
        If from Is Nothing OrElse Not Same(from.DisposeKey, S(r, "ConvalidateKEY")) OrElse Not SameBalances(from, S(r, "CurrentBalanceAvailable"), S(r, "CurrentBalanceLocked")) Then Return False
        If Not Wallets.ContainsKey(toId) OrElse toId = from.Identity OrElse Not value.HasValue OrElse value.Value <= 0 Then Return False
        ' Debits not yet confirmed have already promised part of the available balance.
        Dim promised As Decimal = Pending.Where(Function(o) o.Wallet = from.Identity AndAlso Not o.Consolidated AndAlso o.Mode = "Debit").Sum(Function(o) o.Amount)
        If value.Value > from.Available - promised Then Return False
        Queue(from.Identity, "TransferSent", "Debit", value.Value, toId, "Transfer to " & toId)
        Queue(toId, "TransferReceived", "Credit", value.Value, from.Identity, "Transfer from " & from.Identity)
        from.LastAccess = Now
        Return True
    End Function

    Private Sub CreditCoin(walletId As String, coin As Coin)
        UsedCoins.Add(coin.Address)
        Queue(walletId, "ClusterCoinAcquired", "Credit", coin.Amount, coin.Address, "Cluster Coin " & coin.Address)
    End Sub

    Private Sub Queue(walletId As String, type As String, mode As String, value As Decimal, versus As String, detail As String)
        Pending.Add(New Operation With {.ID = Token(16), .Wallet = walletId, .Type = type, .Mode = mode, .Date = Now, .Amount = value,
                                        .VersusOther = versus, .Detail = detail, .StoreAuthenticityCode = Token(16)})
    End Sub

    ' A removed wallet's pending operations go with it; Cluster Coins it never consolidated can be used again.
    Private Sub Remove(w As Wallet)
        For Each o As Operation In Pending.Where(Function(x) x.Wallet = w.Identity AndAlso Not x.Consolidated AndAlso x.Type = "ClusterCoinAcquired")
            UsedCoins.Remove(o.VersusOther)
        Next
        Pending.RemoveAll(Function(x) x.Wallet = w.Identity)
        Wallets.Remove(w.Identity)
        Console.WriteLine("Wallet removed: " & w.Identity)
    End Sub

    Private Sub SetKey(w As Wallet, dispose As Boolean, key As String)
        If dispose Then w.DisposeKey = key Else w.AdminKey = key
        w.LastUpdate = Now
    End Sub

    ' The wallet with that identity when the secure token is its own, else Nothing.
    Private Function Find(id As String, secureToken As String) As Wallet
        Dim w As Wallet = Nothing
        If Not Wallets.TryGetValue(id, w) OrElse Not Same(w.SecureToken, secureToken) Then Return Nothing
        w.LastAccess = Now
        Return w
    End Function

    Private Sub Touch(id As String)
        Dim w As Wallet = Nothing
        If Wallets.TryGetValue(id, w) Then w.LastAccess = Now
    End Sub

    Private Shared Function SameBalances(w As Wallet, available As String, locked As String) As Boolean
        Dim a As Decimal? = Whole(available), l As Decimal? = Whole(locked)
        Return a.HasValue AndAlso l.HasValue AndAlso a.Value = w.Available AndAlso l.Value = w.Locked
    End Function

    Private Shared Function Same(expected As String, given As String) As Boolean
        Return expected.Length > 0 AndAlso String.Equals(expected, given, StringComparison.Ordinal)
    End Function

    ' A whole CHCS number, or Nothing when the text is not one.
    Private Shared Function Whole(text As String) As Decimal?
        Dim d As Decimal
        If Not Decimal.TryParse(text, NumberStyles.AllowLeadingSign Or NumberStyles.AllowDecimalPoint Or NumberStyles.AllowLeadingWhite Or NumberStyles.AllowTrailingWhite, CultureInfo.InvariantCulture, d) OrElse d <> Decimal.Truncate(d) Then Return Nothing
        Return d
    End Function

    Private Shared Function Amount(d As Decimal) As String
        Return d.ToString("0", CultureInfo.InvariantCulture)
    End Function

    ' ResponseDateLast's dates are plain text that the client shows as it is.
    Private Shared Function Shown(d As Date) As String
        Return d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
    End Function

    Private Shared Function Token(bytes As Integer) As String
        Dim b(bytes - 1) As Byte
        Using rng As New RNGCryptoServiceProvider()
            rng.GetBytes(b)
        End Using
        Return BitConverter.ToString(b).Replace("-", "")
    End Function

    ' Request members are read by name; one that is absent reads as "".
    Private Shared Function S(parent As XElement, name As String) As String
        Dim e As XElement = parent?.Element(Ns + name)
        Return If(e Is Nothing, "", e.Value)
    End Function

    Private Shared Function B(parent As XElement, name As String) As Boolean
        Return S(parent, name).Length > 0 AndAlso XmlConvert.ToBoolean(S(parent, name))
    End Function

    ' Booleans, dates and text as DataContractSerializer writes them; Nothing leaves the member out.
    Private Shared Function El(name As String, value As Object) As XElement
        If value Is Nothing Then Return Nothing
        If TypeOf value Is Boolean Then Return New XElement(Ns + name, XmlConvert.ToString(CBool(value)))
        If TypeOf value Is Date Then Return New XElement(Ns + name, XmlConvert.ToString(CDate(value), XmlDateTimeSerializationMode.RoundtripKind))
        Return New XElement(Ns + name, value)
    End Function

    Private Shared Function Result(op As String, value As Object) As XElement
        Return El(op & "Result", value)
    End Function

    ' A ByRef parameter goes back as the client sent it, so its members keep the client's order.
    Private Shared Function Echo(r As XElement) As XElement
        Return If(r Is Nothing, Nothing, New XElement(r))
    End Function

    ' Members in the order DataContractSerializer reads them: OperationID and Type (no Order,
    ' alphabetical) first, then Mode, Date, Amount, ... by their Order.
    Private Shared Function PendingXml(o As Operation) As XElement
        Return New XElement(Ns + "PendingOperation", El("OperationID", o.ID), El("Type", o.Type), El("Mode", o.Mode), El("Date", o.Date),
                            El("Amount", Amount(o.Amount)), El("VersusOther", o.VersusOther), El("Detail", o.Detail), El("RelativeNote", ""),
                            El("RequireUserAction", False), El("StoreAuthenticityCode", o.StoreAuthenticityCode))
    End Function

    Private Shared Function CurrencyXml(name As String, c As String()) As XElement
        Return New XElement(Ns + name, El("ShortName", c(0)), El("Symbol", c(1)), El("EquivalentCHCS", c(2)))
    End Function

End Class
