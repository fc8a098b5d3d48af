Imports LorvoZa.ModuleMain

Public Class ModuleMainTests

    <Fact>
    Public Sub ExchangeRateComesFromTheNetworkWithDefaultSettings()
        TestSupport.UseStub()
        Dim blnProblem As Boolean = False
        ' Empty currency arguments take the settings' CHCS and EUR. blnProblem is an output flag,
        ' left False on success.
        Assert.True(RefreshChangeSetting("", "", blnProblem))
        Assert.False(blnProblem)
        Assert.Equal("EUR", ChangeCurrency.CurrencyContro)
        Assert.True(ChangeCurrency.IsSubject)
        Assert.Equal("€", ChangeCurrency.SimbolContro)
        ' The rate is 1 / EurEquivalentCHCS, 1/5 = 0.2, as text in the current culture.
        Assert.Equal(CType(1D / TestSupport.EurEquivalentCHCS, String), ChangeCurrency.ChangeValue)
    End Sub

    <Fact>
    Public Sub ExchangeRateFailsWhenTheNetworkDoesNotAnswer()
        ' With a DNS address where nothing answers, the call fails, raises the flag and leaves
        ' CurrencyContro empty.
        TestSupport.UseStub("http://127.0.0.1:1/dns.asmx")
        Dim blnProblem As Boolean = False
        Assert.False(RefreshChangeSetting("", "", blnProblem))
        Assert.True(blnProblem)
        Assert.Equal("", ChangeCurrency.CurrencyContro)
        ' A main currency of EUR takes its own rate and reports the problem the same way.
        blnProblem = False
        Assert.False(RefreshChangeSetting("EUR", "", blnProblem))
        Assert.True(blnProblem)
    End Sub

    <Fact>
    Public Sub ShowCurrencyValueConvertsOnlyAcrossTheSubjectCurrency()
        TestSupport.UseStub()
        ChangeCurrency.IsSubject = True
        ChangeCurrency.SimbolContro = "€"
        ChangeCurrency.ChangeValue = CStr(0.5D)
        ' At rate 0.5, 10 becomes 5 with no decimals and the symbol after. With "$" and
        ' TriState.True, 5 becomes 2.5 with one decimal and the symbol before. True in the second
        ' or fourth argument shows 10 unconverted.
        Assert.Equal(FormatNumber(5, 0, TriState.True, TriState.False, TriState.True) + " €", ShowCurrencyValue("10", False))
        Assert.Equal("$ " + FormatNumber(2.5D, 1, TriState.True, TriState.False, TriState.True), ShowCurrencyValue("5", False, TriState.True, False, "$"))
        Assert.Equal(FormatNumber(10, 0, TriState.True, TriState.False, TriState.True) + " §", ShowCurrencyValue("10", True))
        Assert.Equal(FormatNumber(10, 0, TriState.True, TriState.False, TriState.True) + " €", ShowCurrencyValue("10", False, TriState.False, True))
    End Sub

    <Fact>
    Public Sub ComplexPasswordNeedsEachClass()
        ' Eight characters with upper, lower, digit and symbol pass. Each of the next five cases
        ' drops one of these: the length, then each class in turn.
        Assert.True(IsComplexPassword("Abcdef1!"))
        Assert.False(IsComplexPassword("Abcde1!"))
        Assert.False(IsComplexPassword("abcdef1!"))
        Assert.False(IsComplexPassword("ABCDEF1!"))
        Assert.False(IsComplexPassword("Abcdefg!"))
        Assert.False(IsComplexPassword("Abcdefg1"))
        Assert.False(IsComplexPassword(Nothing))
        Assert.True(IsComplexPassword(PasswordGenerator()))
    End Sub

    <Fact>
    Public Sub TranslationFallsBackToTheDefaultAndBreaksLines()
        ' The "\n" here is two plain characters, since Visual Basic strings have no escapes;
        ' TranslateResource turns it into vbNewLine. With HaveLanguage False the default wins,
        ' even for a known key.
        LanguageToken = New Dictionary(Of String, String) From {{"Known", "Noto\nriga"}}
        HaveLanguage = False
        Assert.Equal("Default" + vbNewLine + "line", TranslateResource("Known", "Default\nline"))
        HaveLanguage = True
        Assert.Equal("Noto" + vbNewLine + "riga", TranslateResource("Known", "Default"))
        Assert.Equal("Missing", TranslateResource("Unknown", "Missing"))
        ' The flag is reset because later tests share it.
        HaveLanguage = False
    End Sub

End Class
