<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SearchWallet
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pctSearch = New System.Windows.Forms.PictureBox()
        Me.lblTitle1 = New System.Windows.Forms.Label()
        Me.lblExplanation1 = New System.Windows.Forms.Label()
        Me.lblWalletID = New System.Windows.Forms.Label()
        Me.txtWalletID = New System.Windows.Forms.TextBox()
        Me.lblAccessKEY = New System.Windows.Forms.Label()
        Me.txtAccessKEY = New System.Windows.Forms.TextBox()
        Me.btnFileAccessKey = New System.Windows.Forms.Button()
        Me.chkShowPassword = New System.Windows.Forms.CheckBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.ofdMain = New System.Windows.Forms.OpenFileDialog()
        CType(Me.pctSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pctSearch
        '
        Me.pctSearch.Image = My.Resources.Resources.Search50
        Me.pctSearch.Location = New System.Drawing.Point(20, 20)
        Me.pctSearch.Name = "pctSearch"
        Me.pctSearch.Size = New System.Drawing.Size(50, 50)
        Me.pctSearch.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pctSearch.TabIndex = 0
        Me.pctSearch.TabStop = False
        '
        'lblTitle1
        '
        Me.lblTitle1.AutoSize = True
        Me.lblTitle1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle1.Location = New System.Drawing.Point(85, 24)
        Me.lblTitle1.Name = "lblTitle1"
        Me.lblTitle1.Size = New System.Drawing.Size(170, 13)
        Me.lblTitle1.TabIndex = 1
        Me.lblTitle1.Text = "Search and open a wallet"
        '
        'lblExplanation1
        '
        Me.lblExplanation1.ForeColor = System.Drawing.Color.CadetBlue
        Me.lblExplanation1.Location = New System.Drawing.Point(85, 44)
        Me.lblExplanation1.Name = "lblExplanation1"
        Me.lblExplanation1.Size = New System.Drawing.Size(520, 30)
        Me.lblExplanation1.TabIndex = 2
        Me.lblExplanation1.Text = "Insert below the ID of a wallet kept in the data folder and its Private KEY"
        '
        'lblWalletID
        '
        Me.lblWalletID.AutoSize = True
        Me.lblWalletID.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWalletID.Location = New System.Drawing.Point(85, 90)
        Me.lblWalletID.Name = "lblWalletID"
        Me.lblWalletID.Size = New System.Drawing.Size(66, 13)
        Me.lblWalletID.TabIndex = 3
        Me.lblWalletID.Text = "Wallet ID"
        '
        'txtWalletID
        '
        Me.txtWalletID.Location = New System.Drawing.Point(88, 108)
        Me.txtWalletID.Name = "txtWalletID"
        Me.txtWalletID.Size = New System.Drawing.Size(457, 21)
        Me.txtWalletID.TabIndex = 4
        '
        'lblAccessKEY
        '
        Me.lblAccessKEY.AutoSize = True
        Me.lblAccessKEY.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccessKEY.Location = New System.Drawing.Point(85, 142)
        Me.lblAccessKEY.Name = "lblAccessKEY"
        Me.lblAccessKEY.Size = New System.Drawing.Size(82, 13)
        Me.lblAccessKEY.TabIndex = 5
        Me.lblAccessKEY.Text = "Private KEY"
        '
        'txtAccessKEY
        '
        Me.txtAccessKEY.Location = New System.Drawing.Point(88, 160)
        Me.txtAccessKEY.Multiline = False
        Me.txtAccessKEY.Name = "txtAccessKEY"
        Me.txtAccessKEY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtAccessKEY.Size = New System.Drawing.Size(457, 62)
        Me.txtAccessKEY.TabIndex = 6
        '
        'btnFileAccessKey
        '
        Me.btnFileAccessKey.Location = New System.Drawing.Point(553, 160)
        Me.btnFileAccessKey.Name = "btnFileAccessKey"
        Me.btnFileAccessKey.Size = New System.Drawing.Size(36, 22)
        Me.btnFileAccessKey.TabIndex = 7
        Me.btnFileAccessKey.Text = "..."
        Me.btnFileAccessKey.UseVisualStyleBackColor = True
        '
        'chkShowPassword
        '
        Me.chkShowPassword.AutoSize = True
        Me.chkShowPassword.Location = New System.Drawing.Point(88, 230)
        Me.chkShowPassword.Name = "chkShowPassword"
        Me.chkShowPassword.Size = New System.Drawing.Size(126, 17)
        Me.chkShowPassword.TabIndex = 8
        Me.chkShowPassword.Text = "Show a password"
        Me.chkShowPassword.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(355, 265)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(91, 23)
        Me.btnSearch.TabIndex = 9
        Me.btnSearch.Text = "&Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(454, 265)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(91, 23)
        Me.btnClose.TabIndex = 10
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'ofdMain
        '
        Me.ofdMain.FileName = "*.*"
        '
        'SearchWallet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.pctSearch)
        Me.Controls.Add(Me.lblTitle1)
        Me.Controls.Add(Me.lblExplanation1)
        Me.Controls.Add(Me.lblWalletID)
        Me.Controls.Add(Me.txtWalletID)
        Me.Controls.Add(Me.lblAccessKEY)
        Me.Controls.Add(Me.txtAccessKEY)
        Me.Controls.Add(Me.btnFileAccessKey)
        Me.Controls.Add(Me.chkShowPassword)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.btnClose)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "SearchWallet"
        Me.Size = New System.Drawing.Size(713, 424)
        CType(Me.pctSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pctSearch As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitle1 As System.Windows.Forms.Label
    Friend WithEvents lblExplanation1 As System.Windows.Forms.Label
    Friend WithEvents lblWalletID As System.Windows.Forms.Label
    Friend WithEvents txtWalletID As System.Windows.Forms.TextBox
    Friend WithEvents lblAccessKEY As System.Windows.Forms.Label
    Friend WithEvents txtAccessKEY As System.Windows.Forms.TextBox
    Friend WithEvents btnFileAccessKey As System.Windows.Forms.Button
    Friend WithEvents chkShowPassword As System.Windows.Forms.CheckBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents ofdMain As System.Windows.Forms.OpenFileDialog
End Class
