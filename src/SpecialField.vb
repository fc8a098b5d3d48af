''' <summary>
''' Amount field: one edit box showing the currency symbol, a space and the amount ("€ 0"). Only the
''' amount part can be typed, in whole digits plus at most NumOfDecimal decimals after the decimal
''' separator of the current culture; any other text is put back as it was.
''' </summary>
Public Class SpecialField

    Public Enum FieldType
        Currency
    End Enum

    Public Event ChangeValue()
    Public Event SystemError()

#Region "Private var(s)"
    Private m_dbl_Value As Double
    Private m_enu_Type As FieldType = FieldType.Currency
    ''' <summary>
    ''' Symbol and space in front of the amount as last shown; SymbolCurrency takes effect only when
    ''' the value is shown again.
    ''' </summary>
    Private m_str_Prefix As String = ""
    Private m_str_LastText As String = ""
#End Region

    Public Property SymbolCurrency As String = "§"
    Public Property NumOfDecimal As Integer

    Public Property Type As FieldType
        Get
            Return m_enu_Type
        End Get
        Set(value As FieldType)
            m_enu_Type = value
            RefreshMask()
        End Set
    End Property

    ''' <summary>
    ''' Setting it rounds the value to NumOfDecimal and shows it under SymbolCurrency.
    ''' </summary>
    Public Property NumericValue As Double
        Get
            Return m_dbl_Value
        End Get
        Set(value As Double)
            m_dbl_Value = Math.Round(value, NumOfDecimal, MidpointRounding.AwayFromZero)
            m_str_Prefix = SymbolCurrency & " "
            m_str_LastText = m_str_Prefix & m_dbl_Value.ToString(If(NumOfDecimal > 0, "0." & New String("#"c, NumOfDecimal), "0"))
            txtValue.Text = m_str_LastText
        End Set
    End Property

    ''' <summary>
    ''' The text as shown. Setting it takes the part before the first space as the symbol and the
    ''' rest as the amount.
    ''' </summary>
    Public Property RAWValue As String
        Get
            Return txtValue.Text
        End Get
        Set(value As String)
            Dim intSpace As Integer = value.IndexOf(" "c)
            SymbolCurrency = If(intSpace < 0, "", value.Substring(0, intSpace))
            NumericValue = Double.Parse(value.Substring(intSpace + 1))
        End Set
    End Property

    Public Property FieldReadOnly As Boolean
        Get
            Return txtValue.ReadOnly
        End Get
        Set(value As Boolean)
            txtValue.ReadOnly = value
        End Set
    End Property

    Public Property InternalWidth As Double
        Get
            Return txtValue.Width
        End Get
        Set(value As Double)
            txtValue.Width = CInt(value)
        End Set
    End Property

    Public Sub RebuildSize()
        txtValue.Location = New Point(0, 0)
        Me.InternalWidth = Me.Width
        Me.Height = txtValue.Height
    End Sub

    Public Sub RefreshMask()
        Me.NumericValue = m_dbl_Value
    End Sub

    ''' <summary>
    ''' Empty text, or digits with at most NumOfDecimal decimals after the culture's separator.
    ''' </summary>
    Private Function fnIsAmount(ByVal strAmount As String) As Boolean
        Dim strDecimals As String = ""
        If NumOfDecimal > 0 Then
            strDecimals = "(" & System.Text.RegularExpressions.Regex.Escape(System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator) & "[0-9]{0," & NumOfDecimal & "})?"
        End If
        Return System.Text.RegularExpressions.Regex.IsMatch(strAmount, "^([0-9]+" & strDecimals & ")?$")
    End Function

    Private Sub txtValue_TextChanged(sender As Object, e As EventArgs) Handles txtValue.TextChanged
        If txtValue.Text = m_str_LastText Then Exit Sub
        Try
            Dim strAmount As String = txtValue.Text.Substring(Math.Min(m_str_Prefix.Length, txtValue.TextLength))
            If txtValue.Text.StartsWith(m_str_Prefix) AndAlso fnIsAmount(strAmount) Then
                m_dbl_Value = If(strAmount.Length = 0, 0, Double.Parse(strAmount))
                m_str_LastText = txtValue.Text
                RaiseEvent ChangeValue()
            Else
                ' Puts the caret back where it was before the refused typing.
                Dim intCaret As Integer = txtValue.SelectionStart - (txtValue.TextLength - m_str_LastText.Length)
                txtValue.Text = m_str_LastText
                txtValue.SelectionStart = Math.Max(0, Math.Min(intCaret, txtValue.TextLength))
            End If
        Catch ex As Exception
            ' For example an amount too large for a Double.
            RaiseEvent SystemError()
        End Try
    End Sub

    Private Sub txtValue_Enter(sender As Object, e As EventArgs) Handles txtValue.Enter
        txtValue.Select(m_str_Prefix.Length, txtValue.TextLength - m_str_Prefix.Length)
    End Sub

    ''' <summary>
    ''' A click in front of the amount would leave the caret where typing is refused.
    ''' </summary>
    Private Sub txtValue_MouseUp(sender As Object, e As MouseEventArgs) Handles txtValue.MouseUp
        If txtValue.SelectionStart < m_str_Prefix.Length Then txtValue_Enter(sender, e)
    End Sub

    Private Sub txtValue_Leave(sender As Object, e As EventArgs) Handles txtValue.Leave
        RefreshMask()
    End Sub

End Class
