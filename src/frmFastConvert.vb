''' <summary>
''' Converts an amount between CHCS (§) and the other currency named by ChangeCurrency, in the
''' direction chosen in the combo box. Load sets the amount field's symbol and decimal count from
''' ChangeCurrency.IsSubject, translates the captions and fills the combo with both directions. The
''' starting direction is listed first at index 0. Load, a combo selection change and an amount
''' change each set or read m_bln_Primary and then call sbConvertValue to refresh the result label.
''' </summary>
Public Class frmFastConvert

#Region "Private var(s)"
    ''' <summary>
    ''' True when the entered amount is CHCS and is converted to the other currency; sbConvertValue
    ''' reads it to pick the conversion path.
    ''' </summary>
    Private m_bln_Primary As Boolean
#End Region

#Region "Startup form"
    Private Sub TranslateForm()
        Try
            ' Each call passes the current text as the fallback. An exception skips the remaining
            ' captions, leaving them untranslated.
            Me.Text = TranslateResource("FastConverter.Title", Me.Text)
            lblTypeOfCurrency.Text = TranslateResource("FastConverter.TypeOfCurrency", lblTypeOfCurrency.Text)
            lblAmount.Text = TranslateResource("FastConverter.Amount", lblAmount.Text)
            lblEquivalent.Text = TranslateResource("FastConverter.Equivalent", lblEquivalent.Text)
            OK_Button.Text = TranslateResource("FastConverter.Close", OK_Button.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmFastConvert_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If ChangeCurrency.IsSubject Then
            sfAmount.SymbolCurrency = "§"
            sfAmount.NumOfDecimal = 0
        Else
            sfAmount.SymbolCurrency = ChangeCurrency.SimbolContro
            sfAmount.NumOfDecimal = 10
        End If
        ' Reassigns the current value so it is set again under the new symbol and decimal count.
        sfAmount.NumericValue = sfAmount.NumericValue
        sfAmount.RebuildSize()

        '***************************************
        'Translate form structure (APPLY\FIRSTONLYONE)
        '***************************************
        TranslateForm()
        '***************************************
        'Clear type of currency
        '***************************************
        cmbTypeOfCurrency.Items.Clear()
        '***************************************
        'Insert type of currency
        '***************************************
        If ChangeCurrency.IsSubject Then
            ' The order matters: the selection handler treats index 0 as the IsSubject direction.
            cmbTypeOfCurrency.Items.Add("CHCS (§) -> " & ChangeCurrency.CurrencyContro & "(" & ChangeCurrency.SimbolContro & ")")
            cmbTypeOfCurrency.Items.Add(ChangeCurrency.CurrencyContro & "(" & ChangeCurrency.SimbolContro & ") -> CHCS (§) ")
            lblSymbolFrom.Text = "CHCS"
            lblSymbolTo.Text = ChangeCurrency.CurrencyContro
            m_bln_Primary = True
        Else
            cmbTypeOfCurrency.Items.Add(ChangeCurrency.CurrencyContro & "(" & ChangeCurrency.SimbolContro & ") -> CHCS (§) ")
            cmbTypeOfCurrency.Items.Add("CHCS (§) -> " & ChangeCurrency.CurrencyContro & "(" & ChangeCurrency.SimbolContro & ")")
            lblSymbolFrom.Text = ChangeCurrency.CurrencyContro
            lblSymbolTo.Text = "CHCS"
            m_bln_Primary = False
        End If
        ' Changing the selection raises SelectedIndexChanged, which recomputes m_bln_Primary
        ' before the explicit conversion below.
        cmbTypeOfCurrency.SelectedIndex = 0

        '***************************************
        'Convert value
        '***************************************
        sbConvertValue()
    End Sub


    Private Sub cmbTypeOfCurrency_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTypeOfCurrency.SelectedIndexChanged

        ' Example: IsSubject False with index 1 gives m_bln_Primary True, so the amount is read as
        ' CHCS.
        If cmbTypeOfCurrency.SelectedIndex = 0 Then
            m_bln_Primary = ChangeCurrency.IsSubject
        Else
            m_bln_Primary = Not ChangeCurrency.IsSubject
        End If

        If m_bln_Primary Then
            lblSymbolFrom.Text = "CHCS"
            lblSymbolTo.Text = ChangeCurrency.CurrencyContro
            sfAmount.SymbolCurrency = "§"
        Else
            lblSymbolFrom.Text = ChangeCurrency.CurrencyContro
            lblSymbolTo.Text = "CHCS"
            sfAmount.SymbolCurrency = ChangeCurrency.SimbolContro
        End If
        sfAmount.RefreshMask()
        sbConvertValue()
    End Sub

    Private Sub sfAmount_Load(sender As Object, e As EventArgs) Handles sfAmount.Load

    End Sub

    Private Sub sbConvertValue()
        Try

            Dim dblValue As Double = sfAmount.NumericValue

            If m_bln_Primary Then
                ' ShowCurrencyValue converts the coins into the currency that is not CHCS.
                lblBalanceAfterValue.Text = ShowCurrencyValue(CStr(dblValue), Not ChangeCurrency.IsSubject, TriState.True, False, "")
            Else
                ' The other currency is turned into CHCS by dividing by the rate: 50 at
                ' ChangeValue 2.5 gives 20. Any exception is swallowed, leaving the label's
                ' previous text.
                dblValue = dblValue / CDbl(ChangeCurrency.ChangeValue)
                lblBalanceAfterValue.Text = ShowCurrencyValue(CStr(dblValue), False, TriState.True, True, "§")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the result on every amount edit.
    ''' </summary>
    Private Sub sfAmount_ChangeValue() Handles sfAmount.ChangeValue
        sbConvertValue()
    End Sub

#End Region

End Class
