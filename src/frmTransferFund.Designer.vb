<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTransferFund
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTransferFund))
        Me.chkShowPassword = New System.Windows.Forms.CheckBox()
        Me.lblSearch = New System.Windows.Forms.Label()
        Me.btnFileDisposeKey = New System.Windows.Forms.Button()
        Me.lblExplanation1 = New System.Windows.Forms.Label()
        Me.lblDisposeKEY = New System.Windows.Forms.Label()
        Me.txtDisposeKEY = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.txtWalletTo = New System.Windows.Forms.TextBox()
        Me.lblAddressTo = New System.Windows.Forms.Label()
        Me.lblCurrentBalanceValue = New System.Windows.Forms.Label()
        Me.lblCurrentBalance = New System.Windows.Forms.Label()
        Me.lblAmount = New System.Windows.Forms.Label()
        Me.lblBalanceAfterValue = New System.Windows.Forms.Label()
        Me.lblBalanceAfter = New System.Windows.Forms.Label()
        Me.lblAddressTo2 = New System.Windows.Forms.Label()
        Me.lblBalanceAfterChangeUserLocked = New System.Windows.Forms.Label()
        Me.lblCurrentChangeInUser = New System.Windows.Forms.Label()
        Me.lblChangeAmount = New System.Windows.Forms.Label()
        Me.sfAmount = New SpecialField()
        Me.ofdMain = New System.Windows.Forms.OpenFileDialog()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkShowPassword
        '
        Me.chkShowPassword.AutoSize = True
        Me.chkShowPassword.Location = New System.Drawing.Point(12, 333)
        Me.chkShowPassword.Name = "chkShowPassword"
        Me.chkShowPassword.Size = New System.Drawing.Size(126, 17)
        Me.chkShowPassword.TabIndex = 4
        Me.chkShowPassword.Text = "Show a password"
        Me.chkShowPassword.UseVisualStyleBackColor = True
        '
        'lblSearch
        '
        Me.lblSearch.Image = My.Resources.Resources.Key25
        Me.lblSearch.Location = New System.Drawing.Point(9, 227)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(39, 32)
        Me.lblSearch.TabIndex = 49
        '
        'btnFileDisposeKey
        '
        Me.btnFileDisposeKey.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.btnFileDisposeKey.Location = New System.Drawing.Point(506, 263)
        Me.btnFileDisposeKey.Name = "btnFileDisposeKey"
        Me.btnFileDisposeKey.Size = New System.Drawing.Size(31, 22)
        Me.btnFileDisposeKey.TabIndex = 3
        Me.btnFileDisposeKey.Text = "..."
        Me.btnFileDisposeKey.UseVisualStyleBackColor = True
        '
        'lblExplanation1
        '
        Me.lblExplanation1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExplanation1.ForeColor = System.Drawing.Color.CadetBlue
        Me.lblExplanation1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblExplanation1.Location = New System.Drawing.Point(53, 244)
        Me.lblExplanation1.Name = "lblExplanation1"
        Me.lblExplanation1.Size = New System.Drawing.Size(405, 20)
        Me.lblExplanation1.TabIndex = 48
        Me.lblExplanation1.Text = "Insert below a KEY used to dispose an operation of a Wallet"
        '
        'lblDisposeKEY
        '
        Me.lblDisposeKEY.AutoSize = True
        Me.lblDisposeKEY.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisposeKEY.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDisposeKEY.Location = New System.Drawing.Point(53, 224)
        Me.lblDisposeKEY.Name = "lblDisposeKEY"
        Me.lblDisposeKEY.Size = New System.Drawing.Size(86, 13)
        Me.lblDisposeKEY.TabIndex = 47
        Me.lblDisposeKEY.Text = "Dispose KEY"
        '
        'txtDisposeKEY
        '
        Me.txtDisposeKEY.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDisposeKEY.Location = New System.Drawing.Point(12, 265)
        Me.txtDisposeKEY.Multiline = False
        Me.txtDisposeKEY.Name = "txtDisposeKEY"
        Me.txtDisposeKEY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtDisposeKEY.Size = New System.Drawing.Size(488, 62)
        Me.txtDisposeKEY.TabIndex = 2
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(334, 357)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(170, 29)
        Me.TableLayoutPanel1.TabIndex = 46
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(78, 23)
        Me.OK_Button.TabIndex = 6
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(88, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(78, 23)
        Me.Cancel_Button.TabIndex = 7
        Me.Cancel_Button.Text = "&Cancel"
        '
        'txtWalletTo
        '
        Me.txtWalletTo.Location = New System.Drawing.Point(12, 39)
        Me.txtWalletTo.Name = "txtWalletTo"
        Me.txtWalletTo.Size = New System.Drawing.Size(525, 21)
        Me.txtWalletTo.TabIndex = 0
        '
        'lblAddressTo
        '
        Me.lblAddressTo.AutoSize = True
        Me.lblAddressTo.Location = New System.Drawing.Point(9, 23)
        Me.lblAddressTo.Name = "lblAddressTo"
        Me.lblAddressTo.Size = New System.Drawing.Size(148, 13)
        Me.lblAddressTo.TabIndex = 50
        Me.lblAddressTo.Text = "&Transfer founds in wallet"
        '
        'lblCurrentBalanceValue
        '
        Me.lblCurrentBalanceValue.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCurrentBalanceValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCurrentBalanceValue.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblCurrentBalanceValue.Location = New System.Drawing.Point(128, 92)
        Me.lblCurrentBalanceValue.Name = "lblCurrentBalanceValue"
        Me.lblCurrentBalanceValue.Size = New System.Drawing.Size(182, 23)
        Me.lblCurrentBalanceValue.TabIndex = 53
        Me.lblCurrentBalanceValue.Text = "§ 100.000.000.000.000.000"
        Me.lblCurrentBalanceValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCurrentBalance
        '
        Me.lblCurrentBalance.AutoSize = True
        Me.lblCurrentBalance.Location = New System.Drawing.Point(11, 97)
        Me.lblCurrentBalance.Name = "lblCurrentBalance"
        Me.lblCurrentBalance.Size = New System.Drawing.Size(99, 13)
        Me.lblCurrentBalance.TabIndex = 52
        Me.lblCurrentBalance.Text = "Current balance"
        '
        'lblAmount
        '
        Me.lblAmount.AutoSize = True
        Me.lblAmount.Location = New System.Drawing.Point(12, 130)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.Size(51, 13)
        Me.lblAmount.TabIndex = 54
        Me.lblAmount.Text = "&Amount"
        '
        'lblBalanceAfterValue
        '
        Me.lblBalanceAfterValue.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblBalanceAfterValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBalanceAfterValue.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblBalanceAfterValue.Location = New System.Drawing.Point(128, 166)
        Me.lblBalanceAfterValue.Name = "lblBalanceAfterValue"
        Me.lblBalanceAfterValue.Size = New System.Drawing.Size(182, 23)
        Me.lblBalanceAfterValue.TabIndex = 57
        Me.lblBalanceAfterValue.Text = "§ 100.000.000.000.000.000"
        Me.lblBalanceAfterValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBalanceAfter
        '
        Me.lblBalanceAfter.AutoSize = True
        Me.lblBalanceAfter.Location = New System.Drawing.Point(11, 171)
        Me.lblBalanceAfter.Name = "lblBalanceAfter"
        Me.lblBalanceAfter.Size = New System.Drawing.Size(93, 13)
        Me.lblBalanceAfter.TabIndex = 56
        Me.lblBalanceAfter.Text = "Balance before"
        '
        'lblAddressTo2
        '
        Me.lblAddressTo2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAddressTo2.AutoSize = True
        Me.lblAddressTo2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddressTo2.ForeColor = System.Drawing.Color.CadetBlue
        Me.lblAddressTo2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAddressTo2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAddressTo2.Location = New System.Drawing.Point(430, 24)
        Me.lblAddressTo2.Name = "lblAddressTo2"
        Me.lblAddressTo2.Size = New System.Drawing.Size(104, 12)
        Me.lblAddressTo2.TabIndex = 58
        Me.lblAddressTo2.Text = "Specify the address"
        '
        'lblBalanceAfterChangeUserLocked
        '
        Me.lblBalanceAfterChangeUserLocked.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalanceAfterChangeUserLocked.ForeColor = System.Drawing.Color.CadetBlue
        Me.lblBalanceAfterChangeUserLocked.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblBalanceAfterChangeUserLocked.Location = New System.Drawing.Point(319, 170)
        Me.lblBalanceAfterChangeUserLocked.Name = "lblBalanceAfterChangeUserLocked"
        Me.lblBalanceAfterChangeUserLocked.Size = New System.Drawing.Size(218, 20)
        Me.lblBalanceAfterChangeUserLocked.TabIndex = 61
        Me.lblBalanceAfterChangeUserLocked.Text = "/ € 100.000.000,00"
        '
        'lblCurrentChangeInUser
        '
        Me.lblCurrentChangeInUser.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentChangeInUser.ForeColor = System.Drawing.Color.CadetBlue
        Me.lblCurrentChangeInUser.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCurrentChangeInUser.Location = New System.Drawing.Point(316, 97)
        Me.lblCurrentChangeInUser.Name = "lblCurrentChangeInUser"
        Me.lblCurrentChangeInUser.Size = New System.Drawing.Size(221, 20)
        Me.lblCurrentChangeInUser.TabIndex = 60
        Me.lblCurrentChangeInUser.Text = "/ € 100.000.000,00"
        '
        'lblChangeAmount
        '
        Me.lblChangeAmount.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChangeAmount.ForeColor = System.Drawing.Color.CadetBlue
        Me.lblChangeAmount.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblChangeAmount.Location = New System.Drawing.Point(319, 131)
        Me.lblChangeAmount.Name = "lblChangeAmount"
        Me.lblChangeAmount.Size = New System.Drawing.Size(218, 20)
        Me.lblChangeAmount.TabIndex = 62
        Me.lblChangeAmount.Text = "/ € 100.000.000,00"
        '
        'sfAmount
        '
        Me.sfAmount.FieldReadOnly = False
        Me.sfAmount.InternalWidth = 182.0R
        Me.sfAmount.Location = New System.Drawing.Point(128, 130)
        Me.sfAmount.Name = "sfAmount"
        Me.sfAmount.NumericValue = 0.0R
        Me.sfAmount.NumOfDecimal = 0
        Me.sfAmount.RAWValue = "€ 0"
        Me.sfAmount.Size = New System.Drawing.Size(182, 21)
        Me.sfAmount.TabIndex = 1
        Me.sfAmount.Type = SpecialField.FieldType.Currency
        '
        'ofdMain
        '
        Me.ofdMain.FileName = "*.*"
        '
        'frmTransferFund
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(549, 398)
        Me.Controls.Add(Me.lblChangeAmount)
        Me.Controls.Add(Me.lblBalanceAfterChangeUserLocked)
        Me.Controls.Add(Me.lblCurrentChangeInUser)
        Me.Controls.Add(Me.sfAmount)
        Me.Controls.Add(Me.lblAddressTo2)
        Me.Controls.Add(Me.lblBalanceAfterValue)
        Me.Controls.Add(Me.lblBalanceAfter)
        Me.Controls.Add(Me.lblAmount)
        Me.Controls.Add(Me.lblCurrentBalanceValue)
        Me.Controls.Add(Me.lblCurrentBalance)
        Me.Controls.Add(Me.txtWalletTo)
        Me.Controls.Add(Me.lblAddressTo)
        Me.Controls.Add(Me.chkShowPassword)
        Me.Controls.Add(Me.lblSearch)
        Me.Controls.Add(Me.btnFileDisposeKey)
        Me.Controls.Add(Me.lblExplanation1)
        Me.Controls.Add(Me.lblDisposeKEY)
        Me.Controls.Add(Me.txtDisposeKEY)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTransferFund"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Transfer of funds"
        Me.TableLayoutPanel1.ResumeLayout(false)
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents chkShowPassword As System.Windows.Forms.CheckBox
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    Friend WithEvents btnFileDisposeKey As System.Windows.Forms.Button
    Friend WithEvents lblExplanation1 As System.Windows.Forms.Label
    Friend WithEvents lblDisposeKEY As System.Windows.Forms.Label
    Friend WithEvents txtDisposeKEY As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents txtWalletTo As System.Windows.Forms.TextBox
    Friend WithEvents lblAddressTo As System.Windows.Forms.Label
    Friend WithEvents lblCurrentBalanceValue As System.Windows.Forms.Label
    Friend WithEvents lblCurrentBalance As System.Windows.Forms.Label
    Friend WithEvents lblAmount As System.Windows.Forms.Label
    Friend WithEvents lblBalanceAfterValue As System.Windows.Forms.Label
    Friend WithEvents lblBalanceAfter As System.Windows.Forms.Label
    Friend WithEvents lblAddressTo2 As Label
    Friend WithEvents sfAmount As SpecialField
    Friend WithEvents lblBalanceAfterChangeUserLocked As Label
    Friend WithEvents lblCurrentChangeInUser As Label
    Friend WithEvents lblChangeAmount As Label
    Friend WithEvents ofdMain As System.Windows.Forms.OpenFileDialog
End Class
