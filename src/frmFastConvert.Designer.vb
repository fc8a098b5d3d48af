<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFastConvert
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFastConvert))
        Me.lblTypeOfCurrency = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ofdMain = New System.Windows.Forms.OpenFileDialog()
        Me.cmbTypeOfCurrency = New System.Windows.Forms.ComboBox()
        Me.lblBalanceAfterValue = New System.Windows.Forms.Label()
        Me.lblEquivalent = New System.Windows.Forms.Label()
        Me.lblAmount = New System.Windows.Forms.Label()
        Me.lblSymbolFrom = New System.Windows.Forms.Label()
        Me.lblSymbolTo = New System.Windows.Forms.Label()
        Me.sfAmount = New SpecialField()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblTypeOfCurrency
        '
        Me.lblTypeOfCurrency.AutoSize = True
        Me.lblTypeOfCurrency.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypeOfCurrency.Location = New System.Drawing.Point(67, 13)
        Me.lblTypeOfCurrency.Name = "lblTypeOfCurrency"
        Me.lblTypeOfCurrency.Size = New System.Drawing.Size(118, 13)
        Me.lblTypeOfCurrency.TabIndex = 46
        Me.lblTypeOfCurrency.Text = "&Type of currency"
        '
        'Label1
        '
        Me.Label1.Image = My.Resources.Resources.Swap
        Me.Label1.Location = New System.Drawing.Point(14, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 32)
        Me.Label1.TabIndex = 54
        '
        'ofdMain
        '
        Me.ofdMain.FileName = "*.*"
        '
        'cmbTypeOfCurrency
        '
        Me.cmbTypeOfCurrency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTypeOfCurrency.FormattingEnabled = True
        Me.cmbTypeOfCurrency.Location = New System.Drawing.Point(70, 32)
        Me.cmbTypeOfCurrency.Name = "cmbTypeOfCurrency"
        Me.cmbTypeOfCurrency.Size = New System.Drawing.Size(474, 21)
        Me.cmbTypeOfCurrency.TabIndex = 0
        '
        'lblBalanceAfterValue
        '
        Me.lblBalanceAfterValue.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblBalanceAfterValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBalanceAfterValue.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalanceAfterValue.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblBalanceAfterValue.Location = New System.Drawing.Point(70, 151)
        Me.lblBalanceAfterValue.Name = "lblBalanceAfterValue"
        Me.lblBalanceAfterValue.Size = New System.Drawing.Size(377, 32)
        Me.lblBalanceAfterValue.TabIndex = 61
        Me.lblBalanceAfterValue.Text = "§ 100.000.000.000.000.000"
        Me.lblBalanceAfterValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblEquivalent
        '
        Me.lblEquivalent.AutoSize = True
        Me.lblEquivalent.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEquivalent.Location = New System.Drawing.Point(67, 133)
        Me.lblEquivalent.Name = "lblEquivalent"
        Me.lblEquivalent.Size = New System.Drawing.Size(105, 13)
        Me.lblEquivalent.TabIndex = 60
        Me.lblEquivalent.Text = "Balance before"
        '
        'lblAmount
        '
        Me.lblAmount.AutoSize = True
        Me.lblAmount.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmount.Location = New System.Drawing.Point(67, 74)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.Size(57, 13)
        Me.lblAmount.TabIndex = 59
        Me.lblAmount.Text = "&Amount"
        '
        'lblSymbolFrom
        '
        Me.lblSymbolFrom.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSymbolFrom.ForeColor = System.Drawing.Color.CadetBlue
        Me.lblSymbolFrom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSymbolFrom.Location = New System.Drawing.Point(453, 95)
        Me.lblSymbolFrom.Name = "lblSymbolFrom"
        Me.lblSymbolFrom.Size = New System.Drawing.Size(95, 20)
        Me.lblSymbolFrom.TabIndex = 63
        Me.lblSymbolFrom.Text = "/ € 100.000.000,00"
        Me.lblSymbolFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSymbolTo
        '
        Me.lblSymbolTo.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSymbolTo.ForeColor = System.Drawing.Color.CadetBlue
        Me.lblSymbolTo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSymbolTo.Location = New System.Drawing.Point(453, 151)
        Me.lblSymbolTo.Name = "lblSymbolTo"
        Me.lblSymbolTo.Size = New System.Drawing.Size(95, 32)
        Me.lblSymbolTo.TabIndex = 64
        Me.lblSymbolTo.Text = "/ "
        Me.lblSymbolTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'sfAmount
        '
        Me.sfAmount.FieldReadOnly = False
        Me.sfAmount.InternalWidth = 439.0R
        Me.sfAmount.Location = New System.Drawing.Point(70, 95)
        Me.sfAmount.Name = "sfAmount"
        Me.sfAmount.NumericValue = 0.0R
        Me.sfAmount.NumOfDecimal = 0
        Me.sfAmount.RAWValue = "€ 0"
        Me.sfAmount.Size = New System.Drawing.Size(377, 21)
        Me.sfAmount.TabIndex = 1
        Me.sfAmount.Type = SpecialField.FieldType.Currency
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.OK_Button.Location = New System.Drawing.Point(466, 220)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(78, 23)
        Me.OK_Button.TabIndex = 65
        Me.OK_Button.Text = "OK"
        '
        'frmFastConvert
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.OK_Button
        Me.ClientSize = New System.Drawing.Size(560, 255)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.lblSymbolTo)
        Me.Controls.Add(Me.lblSymbolFrom)
        Me.Controls.Add(Me.sfAmount)
        Me.Controls.Add(Me.lblBalanceAfterValue)
        Me.Controls.Add(Me.lblEquivalent)
        Me.Controls.Add(Me.lblAmount)
        Me.Controls.Add(Me.cmbTypeOfCurrency)
        Me.Controls.Add(Me.lblTypeOfCurrency)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFastConvert"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Coin Fast Convert"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblTypeOfCurrency As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents ofdMain As OpenFileDialog
    Friend WithEvents cmbTypeOfCurrency As ComboBox
    Friend WithEvents lblBalanceAfterValue As Label
    Friend WithEvents lblEquivalent As Label
    Friend WithEvents lblAmount As Label
    Friend WithEvents sfAmount As SpecialField
    Friend WithEvents lblSymbolFrom As Label
    Friend WithEvents lblSymbolTo As Label
    Friend WithEvents OK_Button As Button
End Class
