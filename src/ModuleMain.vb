' Holds the application's shared state and helper routines: the loaded translation table,
' settings, a web service cache and the currency conversion currently in effect.
' RefreshChangeSetting fetches a rate through fnGetCurrentCurrencyChange and stores the symbol and
' multiplier in ChangeCurrency. ShowCurrencyValue reads that state to format amounts, so a refresh
' must run before converted values are meaningful. The other routines handle text translation,
' empty-text checks, password rules and generation, and path realignment. Option Compare Text
' makes text comparisons with = and Select Case ignore case in this module.
Option Compare Text
Imports LorvoZa.AreaBootstrap
Imports LorvoZa.AreaEngines
Imports LorvoZa.AreaWebService
Public Module ModuleMain

    'Local Sistem
    Public LanguageToken As New Dictionary(Of String, String)
    Public WorkOffline As Boolean 'Utilizzato per lanciare modalità offline
    Public HaveLanguage As Boolean = False
    Public SettingPath As String = ""
    Public DataPath As String = ""

    'Program
    Public Bootstrap As New BootstrapEngine
    Public Settings As New SettingsEngine
    Public ChangeCurrency As New ChangeCurrencyData
    Public CacheServer As New WebServiceEngines
    ''' <summary>
    ''' Shared conversion state: written by RefreshChangeSetting and read by ShowCurrencyValue.
    ''' ChangeValue holds the multiplier as text.
    ''' </summary>
    Public Class ChangeCurrencyData
        Public CurrencyContro As String = ""
        Public SimbolContro As String = ""
        Public IsSubject As Boolean = False
        Public ChangeValue As String = ""
    End Class
    Public Enum EnumCurrency
        CHCS
        EUR
        USD
        BTC
    End Enum

    ''' <summary>
    ''' Effettua una traduzione della Key indicata
    ''' </summary>
    ''' <param name="Key">il codice nel dizionario in memoria</param>
    ''' <param name="DefaultValue">il default value da passare se la KEY non è stata trovata</param>
    ''' <returns>il valore trovato oppure il DefaultValue se non esistente</returns>
    ''' <remarks>Il DefaultValue può contenere caratteri \n che saranno sostituiti durante la traduzione con CR+LF</remarks>
    Public Function TranslateResource(ByVal Key As String, ByVal DefaultValue As String) As String
        Dim Result As String
        ' If no language is loaded, the default is used even for keys present in the dictionary.
        If HaveLanguage Then
            Result = If(LanguageToken.ContainsKey(Key), LanguageToken(Key), DefaultValue)
        Else
            Result = DefaultValue
        End If

        ' The literal two characters backslash and n are replaced in translated text too, not only
        ' in the default.
        Result = Result.Replace("\n", vbNewLine)

        Return Result
    End Function


    ''' <summary>
    ''' Only spaces, CR and LF are removed, so a string of tabs counts as not empty. Example: " \r\n
    ''' " gives length 0, so True.
    ''' </summary>
    Public Function TestEmptyValue(ByVal Value As String) As Boolean
        'Metodo per testare se il valore è da considerarsi VUOTO
        Value = Value.Replace(" ", "")
        Value = Value.Replace(vbNewLine, "")
        Value = Value.Replace(vbCr, "")
        Value = Value.Replace(vbLf, "")
        Return (Value.Length = 0)
    End Function

    ''' <summary>
    ''' Each class is counted by regex match count. Example: "Abcdef1!" has length 8, 1 upper, 5
    ''' lower, 1 digit and 1 special, so it returns True with the defaults.
    ''' </summary>
    Public Function IsComplexPassword(ByVal pwd As String,
        Optional ByVal minLength As Integer = 8,
        Optional ByVal numUpper As Integer = 1,
        Optional ByVal numLower As Integer = 1,
        Optional ByVal numNumbers As Integer = 1,
        Optional ByVal numSpecial As Integer = 1) As Boolean
        ' Create the regular expressions.
        Dim upper As New System.Text.RegularExpressions.Regex("[A-Z]")
        Dim lower As New System.Text.RegularExpressions.Regex("[a-z]")
        Dim number As New System.Text.RegularExpressions.Regex("[0-9]")
        ' Anything outside ASCII letters and digits counts as special, including spaces and
        ' accented letters.
        Dim special As New System.Text.RegularExpressions.Regex("[^a-zA-Z0-9]")
        ' Enforce minimum length.
        If Len(pwd) < minLength Then
            ' Checks run in order and stop at the first unmet rule.
            Return False
        End If
        ' Enforce minimum number of uppercase letters.
        If upper.Matches(pwd).Count < numUpper Then
            Return False
        End If
        ' Enforce minimum number of lowercase letters.
        If lower.Matches(pwd).Count < numLower Then
            Return False
        End If
        ' Enforce minimum number of numbers.
        If number.Matches(pwd).Count < numNumbers Then
            Return False
        End If
        ' Enforce minimum number of special characters.
        If special.Matches(pwd).Count < numSpecial Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Always returns 8 characters in a fixed pattern: 2 lowercase letters, 2 digits, 2 uppercase
    ''' letters, then 2 of the 11 listed symbols. This meets every default minimum of
    ''' IsComplexPassword.
    ''' </summary>
    Public Function PasswordGenerator() As String
        Dim intChar As Integer
        Dim r As Integer

        Dim listNumerics As New List(Of Integer)
        Dim listAlphabets As New List(Of Integer)
        Dim listCapitalAlphabets As New List(Of Integer)
        Dim passwordString As String

        'Add numeric value to the list.
        For intChar = Asc("0") To Asc("9")
            listNumerics.Add(intChar)
        Next

        'Add alphabet values to the list.
        For intChar = Asc("a") To Asc("z")
            listAlphabets.Add(intChar)
        Next

        'Add Capital Alphabets to the list.
        For intChar = Asc("A") To Asc("Z")
            listCapitalAlphabets.Add(intChar)
        Next

        'Add all Special characters to the list.
        passwordString = ":_!$%&/*?-+"

        'Declare and initialize the random generator.
        Dim random As System.Security.Cryptography.RandomNumberGenerator = System.Security.Cryptography.RandomNumberGenerator.Create()

        Dim sbPassword As New System.Text.StringBuilder

        '1. Add Alphabets
        For r = 1 To 2
            ' Picks an index within the list. The list holds ASCII codes, which Chr turns back
            ' into characters.
            intChar = SecureRandomNext(random, listAlphabets.Count)
            sbPassword.Append(Chr(listAlphabets.Item(intChar)))
        Next

        '2. Add numeric
        For r = 1 To 2
            intChar = SecureRandomNext(random, listNumerics.Count)
            sbPassword.Append(Chr(listNumerics.Item(intChar)))
        Next

        '3. Add Capital Alphabets
        For r = 1 To 2
            intChar = SecureRandomNext(random, listCapitalAlphabets.Count)
            sbPassword.Append(Chr(listCapitalAlphabets.Item(intChar)))
        Next

        '4. Add Special characters
        For r = 1 To 2
            intChar = SecureRandomNext(random, passwordString.Length)
            sbPassword.Append(passwordString.Substring(intChar, 1))
        Next

        Return sbPassword.ToString()
    End Function

    ''' <summary>
    ''' Returns a uniform value from 0 to maxValue-1 by rejection sampling over 4 random bytes.
    ''' maxValue must be positive: zero makes the Mod throw, and a negative value fails CUInt.
    ''' </summary>
    Private Function SecureRandomNext(ByVal generator As System.Security.Cryptography.RandomNumberGenerator, ByVal maxValue As Integer) As Integer
        Dim buffer(3) As Byte
        Dim range As UInteger = CUInt(maxValue)
        ' The highest multiple of range that fits. Example for range 26: 4294967295 Mod 26 = 21,
        ' so limit = 4294967274. Values at or above it are redrawn so that every remainder is
        ' equally likely.
        Dim limit As UInteger = UInteger.MaxValue - (UInteger.MaxValue Mod range)
        Dim value As UInteger
        Do
            generator.GetBytes(buffer)
            value = BitConverter.ToUInt32(buffer, 0)
        Loop While value >= limit
        Return CInt(value Mod range)
    End Function

    ''' <summary>
    ''' Formats Value with a currency symbol, converting through ChangeCurrency when needed.
    ''' SymbolLeft True puts the symbol in front, False puts it after, and UseDefault shows no
    ''' symbol. Any failure, for example text that is not a number, yields "".
    ''' </summary>
    Public Function ShowCurrencyValue(ByVal Value As String, Optional blnMainCurrency As Boolean = False, Optional SymbolLeft As TriState = TriState.False, Optional ByVal blnOnlyFormat As Boolean = False, Optional ByVal strForceSymbol As String = "") As String
        Dim strSymbolTemp As String = "§"
        Dim decValueTemp As Decimal
        Dim intCifrae As Integer
        Dim strTemp As String = ""

        Try
            decValueTemp = CType(Value, Decimal)
            ' Conversion happens only when the requested side differs from
            ' ChangeCurrency.IsSubject. Otherwise the initial symbol is kept and 0 decimals are
            ' shown. blnOnlyFormat keeps the value but still changes the symbol and decimals.
            If Not blnMainCurrency = ChangeCurrency.IsSubject Then
                'Procedo ad una conversione
                If strForceSymbol.Length > 0 Then
                    strSymbolTemp = strForceSymbol
                Else
                    strSymbolTemp = ChangeCurrency.SimbolContro
                End If
                If Not blnOnlyFormat Then
                    decValueTemp = decValueTemp * CType(ChangeCurrency.ChangeValue, Decimal)
                End If

                'Dò i numeri decimali
                If decValueTemp = Fix(decValueTemp) Then
                    intCifrae = 0
                Else
                    ' The decimal count comes from the text after the separator, capped at 10.
                    ' Example: 2.5 * 0.5 = 1.25 gives "1.25", separator at 1, so 4-1-1 = 2.
                    ' Decimal keeps trailing zeros, so 2.50 * 0.5 = 1.250 gives 3.
                    intCifrae = decValueTemp.ToString.IndexOf(".")
                    If intCifrae = -1 Then intCifrae = decValueTemp.ToString.IndexOf(",")
                    intCifrae = decValueTemp.ToString.Length - intCifrae - 1
                    If intCifrae > 10 Then intCifrae = 10
                End If
            End If
            If SymbolLeft = TriState.True Then strTemp = strSymbolTemp + " "
            strTemp += FormatNumber(decValueTemp, intCifrae, TriState.True, TriState.False, TriState.True)
            If SymbolLeft = TriState.False Then strTemp = strTemp + " " + strSymbolTemp
            Return strTemp
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Asks the currencies web service for today's rate of one currency. On any failure it returns
    ''' an empty Currency and sets the ByRef flag instead of throwing.
    ''' </summary>
    Private Function fnGetCurrentCurrencyChange(strShortName As String, Optional ByRef blnProblemCommunicationNetwork As Boolean = False) As LorvoZa.CHCServiceCurrencies.Currency
        Dim oClientService As LorvoZa.CHCServiceCurrencies.CurrenciesSoapClient
        Try
            ' If ConnectService throws, the user sees a message and oClientService stays Nothing,
            ' so the next check reports a network problem.
            Try
                oClientService = CType(CacheServer.ConnectService("currencies", "", False), LorvoZa.CHCServiceCurrencies.CurrenciesSoapClient)
            Catch ex As Exception
                MessageBox.Show(TranslateResource("GenericMessage.NetRuntimeError", "Problem with the communication protocol. It may be sufficient to install the correct .Net Framework 4.6.1 runtime at https://www.microsoft.com/it-IT/download/confirmation.aspx?id=49982"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            If IsNothing(oClientService) Then
                blnProblemCommunicationNetwork = True
                Return New LorvoZa.CHCServiceCurrencies.Currency
            End If

            If oClientService.IsOnline = False Then
                blnProblemCommunicationNetwork = True
                Return New LorvoZa.CHCServiceCurrencies.Currency
            End If

            Return oClientService.GetCurrencyValue(Now, strShortName, "YOUR_SERVICE_KEY")
        Catch ex As Exception
            blnProblemCommunicationNetwork = True
        End Try
        Return New LorvoZa.CHCServiceCurrencies.Currency
    End Function

    ''' <summary>
    ''' Decides which currency to quote against and refreshes ChangeCurrency. Blank arguments fall
    ''' back to the stored settings. It returns True when the state is current or updated, and False
    ''' after an error.
    ''' </summary>
    Public Function RefreshChangeSetting(Optional ByVal strUseCurrency As String = "", Optional ByVal strControCurrency As String = "", Optional ByRef blnProblemCommunicationNetwork As Boolean = False) As Boolean
        Dim objChangeToUse As LorvoZa.CHCServiceCurrencies.Currency
        Try

            If strUseCurrency.Length = 0 Then
                strUseCurrency = Settings.Data.UseCurrency
            End If
            If strControCurrency.Length = 0 Then
                strControCurrency = Settings.Data.ControCurrency
            End If

            ' Case-insensitive because of ToLower and Option Compare Text. Only eur, usd and btc
            ' take the first branch, and any other value uses the counter currency with IsSubject
            ' True.
            Select Case strUseCurrency.ToLower
                Case "eur", "usd", "btc"
                    ' Nothing is fetched when the same currency and side are already loaded.
                    If ChangeCurrency.CurrencyContro.CompareTo(strUseCurrency.ToUpper) = 0 And ChangeCurrency.IsSubject = False Then
                        Return True
                    End If
                    ChangeCurrency.CurrencyContro = strUseCurrency.ToUpper
                    ChangeCurrency.IsSubject = False
                    objChangeToUse = fnGetCurrentCurrencyChange(strUseCurrency, blnProblemCommunicationNetwork)
                Case Else
                    If ChangeCurrency.CurrencyContro.CompareTo(strControCurrency.ToUpper) = 0 And ChangeCurrency.IsSubject = True Then
                        Return True
                    End If
                    ChangeCurrency.CurrencyContro = strControCurrency.ToUpper
                    ChangeCurrency.IsSubject = True
                    objChangeToUse = fnGetCurrentCurrencyChange(strControCurrency, blnProblemCommunicationNetwork)
            End Select

            ChangeCurrency.SimbolContro = objChangeToUse.Symbol
            ' Stores the inverse of the CHCS equivalent as the multiplier. Example: EquivalentCHCS
            ' 4 gives "0.25". The text form follows the current culture, as does the parse in
            ' ShowCurrencyValue.
            ChangeCurrency.ChangeValue = CType(1D / objChangeToUse.EquivalentCHCS, String)

            'Ora posso ritornare TRUE
            Return True
        Catch ex As Exception
            ' Any error, including the division, clears all conversion state, so the next call
            ' fetches again.
            ChangeCurrency = New ChangeCurrencyData
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Keeps the folder of MainPathFile and the file name of CurrentPathFile. Example:
    ''' "C:\A\main.cfg" and "D:\x\data.db" give "C:\A\data.db".
    ''' </summary>
    Public Function UniformatePath(ByVal MainPathFile As String, ByVal CurrentPathFile As String) As String
        'Metodo universale che riallinea il path, discende dal padre
        Dim PathName As String = System.IO.Path.GetDirectoryName(MainPathFile)
        Dim FileName As String = System.IO.Path.GetFileName(CurrentPathFile)
        Return System.IO.Path.Combine(PathName, FileName)
    End Function


End Module
