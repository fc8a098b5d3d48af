<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Page6
	Inherits System.Windows.Forms.UserControl

	'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
	<System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Page6))
        Me.lblTitle1 = New System.Windows.Forms.Label()
        Me.grpInformation = New System.Windows.Forms.GroupBox()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.lblWalletID = New System.Windows.Forms.Label()
        Me.btnPrintWallet = New System.Windows.Forms.Button()
        Me.lblCostOfOperation = New System.Windows.Forms.Label()
        Me.pdMain = New System.Drawing.Printing.PrintDocument()
        Me.ppdMain = New System.Windows.Forms.PrintPreviewDialog()
        Me.pDialogMain = New System.Windows.Forms.PrintDialog()
        Me.pctQRCode = New System.Windows.Forms.PictureBox()
        Me.lblTimeOperation = New System.Windows.Forms.Label()
        Me.grpInformation.SuspendLayout()
        CType(Me.pctQRCode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitle1
        '
        Me.lblTitle1.AutoSize = True
        Me.lblTitle1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTitle1.Location = New System.Drawing.Point(27, 24)
        Me.lblTitle1.Name = "lblTitle1"
        Me.lblTitle1.Size = New System.Drawing.Size(227, 13)
        Me.lblTitle1.TabIndex = 47
        Me.lblTitle1.Text = "Operations that will be performed"
        '
        'grpInformation
        '
        Me.grpInformation.Controls.Add(Me.lblDescription)
        Me.grpInformation.Location = New System.Drawing.Point(30, 300)
        Me.grpInformation.Name = "grpInformation"
        Me.grpInformation.Size = New System.Drawing.Size(475, 45)
        Me.grpInformation.TabIndex = 48
        Me.grpInformation.TabStop = False
        '
        'lblDescription
        '
        Me.lblDescription.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescription.ForeColor = System.Drawing.Color.CadetBlue
        Me.lblDescription.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDescription.Location = New System.Drawing.Point(6, 16)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(463, 20)
        Me.lblDescription.TabIndex = 26
        Me.lblDescription.Text = "Use a finish button to start this operation"
        Me.lblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWalletID
        '
        Me.lblWalletID.AutoSize = True
        Me.lblWalletID.Location = New System.Drawing.Point(27, 191)
        Me.lblWalletID.Name = "lblWalletID"
        Me.lblWalletID.Size = New System.Drawing.Size(81, 13)
        Me.lblWalletID.TabIndex = 49
        Me.lblWalletID.Text = "Address : ---"
        '
        'btnPrintWallet
        '
        Me.btnPrintWallet.Enabled = False
        Me.btnPrintWallet.Location = New System.Drawing.Point(30, 268)
        Me.btnPrintWallet.Name = "btnPrintWallet"
        Me.btnPrintWallet.Size = New System.Drawing.Size(176, 23)
        Me.btnPrintWallet.TabIndex = 50
        Me.btnPrintWallet.Text = "&Print private Wallet"
        Me.btnPrintWallet.UseVisualStyleBackColor = True
        '
        'lblCostOfOperation
        '
        Me.lblCostOfOperation.AutoSize = True
        Me.lblCostOfOperation.Location = New System.Drawing.Point(27, 216)
        Me.lblCostOfOperation.Name = "lblCostOfOperation"
        Me.lblCostOfOperation.Size = New System.Drawing.Size(254, 13)
        Me.lblCostOfOperation.TabIndex = 51
        Me.lblCostOfOperation.Text = "Total cost of this operation is %TotalCost%"
        '
        'ppdMain
        '
        Me.ppdMain.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ppdMain.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.ppdMain.ClientSize = New System.Drawing.Size(400, 300)
        Me.ppdMain.Document = Me.pdMain
        Me.ppdMain.Enabled = True
        Me.ppdMain.Icon = CType(resources.GetObject("ppdMain.Icon"), System.Drawing.Icon)
        Me.ppdMain.Name = "ppdMain"
        Me.ppdMain.ShowIcon = False
        Me.ppdMain.Visible = False
        '
        'pDialogMain
        '
        Me.pDialogMain.Document = Me.pdMain
        Me.pDialogMain.UseEXDialog = True
        '
        'pctQRCode
        '
        Me.pctQRCode.Location = New System.Drawing.Point(380, 174)
        Me.pctQRCode.Name = "pctQRCode"
        Me.pctQRCode.Size = New System.Drawing.Size(136, 128)
        Me.pctQRCode.TabIndex = 52
        Me.pctQRCode.TabStop = False
        '
        'lblTimeOperation
        '
        Me.lblTimeOperation.AutoSize = True
        Me.lblTimeOperation.Location = New System.Drawing.Point(27, 239)
        Me.lblTimeOperation.Name = "lblTimeOperation"
        Me.lblTimeOperation.Size = New System.Drawing.Size(241, 13)
        Me.lblTimeOperation.TabIndex = 53
        Me.lblTimeOperation.Text = "Time creation wallet : %Value% seconds"
        Me.lblTimeOperation.Visible = False
        '
        'Page6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.lblTimeOperation)
        Me.Controls.Add(Me.pctQRCode)
        Me.Controls.Add(Me.lblCostOfOperation)
        Me.Controls.Add(Me.btnPrintWallet)
        Me.Controls.Add(Me.lblWalletID)
        Me.Controls.Add(Me.grpInformation)
        Me.Controls.Add(Me.lblTitle1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Name = "Page6"
        Me.Size = New System.Drawing.Size(539, 368)
        Me.grpInformation.ResumeLayout(False)
        CType(Me.pctQRCode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTitle1 As Label
    Friend WithEvents grpInformation As GroupBox
    Friend WithEvents lblDescription As Label
    Friend WithEvents lblWalletID As Label
    Friend WithEvents btnPrintWallet As Button
    Friend WithEvents lblCostOfOperation As Label
    Friend WithEvents pdMain As Printing.PrintDocument
    Friend WithEvents ppdMain As PrintPreviewDialog
    Friend WithEvents pDialogMain As PrintDialog
    Friend WithEvents pctQRCode As PictureBox
    Friend WithEvents lblTimeOperation As Label
End Class
