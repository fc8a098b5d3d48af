<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAcquireClusterCoin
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAcquireClusterCoin))
        Me.txtClusterCoinID = New System.Windows.Forms.TextBox()
        Me.lblClusterCoinAddress = New System.Windows.Forms.Label()
        Me.lblClusterCoinInfo = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.chkShowPassword = New System.Windows.Forms.CheckBox()
        Me.lblSearch = New System.Windows.Forms.Label()
        Me.btnFileAccessKey = New System.Windows.Forms.Button()
        Me.lblExplanation1 = New System.Windows.Forms.Label()
        Me.lblAccessKEY = New System.Windows.Forms.Label()
        Me.txtClusterCoinPWD = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ofdMain = New System.Windows.Forms.OpenFileDialog()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtClusterCoinID
        '
        Me.txtClusterCoinID.Location = New System.Drawing.Point(12, 68)
        Me.txtClusterCoinID.Name = "txtClusterCoinID"
        Me.txtClusterCoinID.Size = New System.Drawing.Size(446, 21)
        Me.txtClusterCoinID.TabIndex = 0
        '
        'lblClusterCoinAddress
        '
        Me.lblClusterCoinAddress.AutoSize = True
        Me.lblClusterCoinAddress.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClusterCoinAddress.Location = New System.Drawing.Point(62, 11)
        Me.lblClusterCoinAddress.Name = "lblClusterCoinAddress"
        Me.lblClusterCoinAddress.Size = New System.Drawing.Size(142, 13)
        Me.lblClusterCoinAddress.TabIndex = 2
        Me.lblClusterCoinAddress.Text = "&Cluster Coin Address"
        '
        'lblClusterCoinInfo
        '
        Me.lblClusterCoinInfo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClusterCoinInfo.ForeColor = System.Drawing.Color.CadetBlue
        Me.lblClusterCoinInfo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblClusterCoinInfo.Location = New System.Drawing.Point(62, 30)
        Me.lblClusterCoinInfo.Name = "lblClusterCoinInfo"
        Me.lblClusterCoinInfo.Size = New System.Drawing.Size(401, 35)
        Me.lblClusterCoinInfo.TabIndex = 26
        Me.lblClusterCoinInfo.Text = "Indicate the possible top-up code (and the corresponding password) to recharge yo" & _
    "ur wallet"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(293, 227)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(170, 29)
        Me.TableLayoutPanel1.TabIndex = 33
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(78, 23)
        Me.OK_Button.TabIndex = 4
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(88, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(78, 23)
        Me.Cancel_Button.TabIndex = 5
        Me.Cancel_Button.Text = "&Cancel"
        '
        'chkShowPassword
        '
        Me.chkShowPassword.AutoSize = True
        Me.chkShowPassword.Location = New System.Drawing.Point(12, 210)
        Me.chkShowPassword.Name = "chkShowPassword"
        Me.chkShowPassword.Size = New System.Drawing.Size(126, 17)
        Me.chkShowPassword.TabIndex = 3
        Me.chkShowPassword.Text = "Show a password"
        Me.chkShowPassword.UseVisualStyleBackColor = True
        '
        'lblSearch
        '
        Me.lblSearch.Image = My.Resources.Resources.Key25
        Me.lblSearch.Location = New System.Drawing.Point(9, 104)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(39, 32)
        Me.lblSearch.TabIndex = 42
        '
        'btnFileAccessKey
        '
        Me.btnFileAccessKey.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFileAccessKey.Location = New System.Drawing.Point(464, 140)
        Me.btnFileAccessKey.Name = "btnFileAccessKey"
        Me.btnFileAccessKey.Size = New System.Drawing.Size(31, 22)
        Me.btnFileAccessKey.TabIndex = 2
        Me.btnFileAccessKey.Text = "..."
        Me.btnFileAccessKey.UseVisualStyleBackColor = True
        '
        'lblExplanation1
        '
        Me.lblExplanation1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExplanation1.ForeColor = System.Drawing.Color.CadetBlue
        Me.lblExplanation1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblExplanation1.Location = New System.Drawing.Point(53, 121)
        Me.lblExplanation1.Name = "lblExplanation1"
        Me.lblExplanation1.Size = New System.Drawing.Size(405, 20)
        Me.lblExplanation1.TabIndex = 41
        Me.lblExplanation1.Text = "Insert below a KEY used to crypted a Cluster Coin"
        '
        'lblAccessKEY
        '
        Me.lblAccessKEY.AutoSize = True
        Me.lblAccessKEY.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccessKEY.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAccessKEY.Location = New System.Drawing.Point(53, 101)
        Me.lblAccessKEY.Name = "lblAccessKEY"
        Me.lblAccessKEY.Size = New System.Drawing.Size(151, 13)
        Me.lblAccessKEY.TabIndex = 40
        Me.lblAccessKEY.Text = "C&luster Coin Password"
        '
        'txtClusterCoinPWD
        '
        Me.txtClusterCoinPWD.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtClusterCoinPWD.Location = New System.Drawing.Point(12, 142)
        Me.txtClusterCoinPWD.Multiline = False
        Me.txtClusterCoinPWD.Name = "txtClusterCoinPWD"
        Me.txtClusterCoinPWD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtClusterCoinPWD.Size = New System.Drawing.Size(446, 62)
        Me.txtClusterCoinPWD.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Image = My.Resources.Resources.Network
        Me.Label1.Location = New System.Drawing.Point(9, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 32)
        Me.Label1.TabIndex = 43
        '
        'ofdMain
        '
        Me.ofdMain.FileName = "*.*"
        '
        'frmAcquireClusterCoin
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(511, 268)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkShowPassword)
        Me.Controls.Add(Me.lblSearch)
        Me.Controls.Add(Me.btnFileAccessKey)
        Me.Controls.Add(Me.lblExplanation1)
        Me.Controls.Add(Me.lblAccessKEY)
        Me.Controls.Add(Me.txtClusterCoinPWD)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.lblClusterCoinInfo)
        Me.Controls.Add(Me.txtClusterCoinID)
        Me.Controls.Add(Me.lblClusterCoinAddress)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAcquireClusterCoin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Acquire Cluster Coin"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtClusterCoinID As TextBox
    Friend WithEvents lblClusterCoinAddress As Label
    Friend WithEvents lblClusterCoinInfo As Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents chkShowPassword As CheckBox
    Friend WithEvents lblSearch As Label
    Friend WithEvents btnFileAccessKey As Button
    Friend WithEvents lblExplanation1 As Label
    Friend WithEvents lblAccessKEY As Label
    Friend WithEvents txtClusterCoinPWD As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents ofdMain As OpenFileDialog
End Class
