<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWorkArea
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
    'Non modificare nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWorkArea))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ftsmFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmmFileChangeDirectoryData = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmmEditPreferences = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmmExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ftsmWallet = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmmWalletCreateNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmmSearchAndOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmmAcquireClusterCoin = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmmTransferCoin = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmmCheckIntegrity = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmmMenuDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmmDeleteOnlyLocal = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmmDeleteDefinitive = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmmMenuChangeKey = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmmChangeAccessKey = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmmChangeConfirmKey = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmmChangeAdmin = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmmMenuBackup = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmmMenuRecovery = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmmMenuRecoveryDisposeKEY = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmmMenuRecoveryAdminKEY = New System.Windows.Forms.ToolStripMenuItem()
        Me.ftsmTools = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmmToolsFastConverter = New System.Windows.Forms.ToolStripMenuItem()
        Me.ftsmHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmmHelpWebSite = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmmHelpFacebookOfficalPage = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmmHelpFacebookCommunity = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchUpgradeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmmHelpInformation = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsMain = New System.Windows.Forms.ToolStrip()
        Me.tslCurrentWallet = New System.Windows.Forms.ToolStripLabel()
        Me.tstbWallet = New System.Windows.Forms.ToolStripTextBox()
        Me.ssMain = New System.Windows.Forms.StatusStrip()
        Me.tsslStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslDataPath = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslProgress = New System.Windows.Forms.ToolStripProgressBar()
        Me.pctSupport = New System.Windows.Forms.PictureBox()
        Me.savMain = New LorvoZa.SearchAndView()
        Me.wpMain = New LorvoZa.WaitPlease()
        Me.MenuStrip1.SuspendLayout()
        Me.tsMain.SuspendLayout()
        Me.ssMain.SuspendLayout()
        CType(Me.pctSupport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ftsmFile, Me.ftsmWallet, Me.ftsmTools, Me.ftsmHelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(997, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ftsmFile
        '
        Me.ftsmFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmmFileChangeDirectoryData, Me.ToolStripSeparator1, Me.tsmmEditPreferences, Me.ToolStripSeparator2, Me.tsmmExit})
        Me.ftsmFile.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ftsmFile.Name = "ftsmFile"
        Me.ftsmFile.Size = New System.Drawing.Size(40, 20)
        Me.ftsmFile.Text = "&File"
        '
        'tsmmFileChangeDirectoryData
        '
        Me.tsmmFileChangeDirectoryData.Name = "tsmmFileChangeDirectoryData"
        Me.tsmmFileChangeDirectoryData.Size = New System.Drawing.Size(220, 22)
        Me.tsmmFileChangeDirectoryData.Text = "&Change Directory Work"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(217, 6)
        '
        'tsmmEditPreferences
        '
        Me.tsmmEditPreferences.Name = "tsmmEditPreferences"
        Me.tsmmEditPreferences.Size = New System.Drawing.Size(220, 22)
        Me.tsmmEditPreferences.Text = "Edit &Preferences"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(217, 6)
        '
        'tsmmExit
        '
        Me.tsmmExit.Name = "tsmmExit"
        Me.tsmmExit.Size = New System.Drawing.Size(220, 22)
        Me.tsmmExit.Text = "&Exit"
        '
        'ftsmWallet
        '
        Me.ftsmWallet.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmmWalletCreateNew, Me.ToolStripSeparator4, Me.tsmmSearchAndOpen, Me.tsmmAcquireClusterCoin, Me.tsmmTransferCoin, Me.ToolStripSeparator5, Me.tsmmCheckIntegrity, Me.ToolStripSeparator6, Me.tsmmMenuDelete, Me.tsmmMenuChangeKey, Me.tsmmMenuBackup, Me.tsmmMenuRecovery})
        Me.ftsmWallet.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ftsmWallet.Name = "ftsmWallet"
        Me.ftsmWallet.Size = New System.Drawing.Size(59, 20)
        Me.ftsmWallet.Text = "&Wallet"
        '
        'tsmmWalletCreateNew
        '
        Me.tsmmWalletCreateNew.Name = "tsmmWalletCreateNew"
        Me.tsmmWalletCreateNew.Size = New System.Drawing.Size(201, 22)
        Me.tsmmWalletCreateNew.Text = "&Create New"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(198, 6)
        '
        'tsmmSearchAndOpen
        '
        Me.tsmmSearchAndOpen.Name = "tsmmSearchAndOpen"
        Me.tsmmSearchAndOpen.Size = New System.Drawing.Size(201, 22)
        Me.tsmmSearchAndOpen.Text = "&Search and Open"
        '
        'tsmmAcquireClusterCoin
        '
        Me.tsmmAcquireClusterCoin.Enabled = False
        Me.tsmmAcquireClusterCoin.Name = "tsmmAcquireClusterCoin"
        Me.tsmmAcquireClusterCoin.Size = New System.Drawing.Size(201, 22)
        Me.tsmmAcquireClusterCoin.Text = "&Acquire Cluster Coin"
        '
        'tsmmTransferCoin
        '
        Me.tsmmTransferCoin.Enabled = False
        Me.tsmmTransferCoin.Name = "tsmmTransferCoin"
        Me.tsmmTransferCoin.Size = New System.Drawing.Size(201, 22)
        Me.tsmmTransferCoin.Text = "&Transfer Coin"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(198, 6)
        '
        'tsmmCheckIntegrity
        '
        Me.tsmmCheckIntegrity.Enabled = False
        Me.tsmmCheckIntegrity.Name = "tsmmCheckIntegrity"
        Me.tsmmCheckIntegrity.Size = New System.Drawing.Size(201, 22)
        Me.tsmmCheckIntegrity.Text = "&Check Integrity"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(198, 6)
        '
        'tsmmMenuDelete
        '
        Me.tsmmMenuDelete.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmmDeleteOnlyLocal, Me.tsmmDeleteDefinitive})
        Me.tsmmMenuDelete.Enabled = False
        Me.tsmmMenuDelete.Name = "tsmmMenuDelete"
        Me.tsmmMenuDelete.Size = New System.Drawing.Size(201, 22)
        Me.tsmmMenuDelete.Text = "&Delete"
        '
        'tsmmDeleteOnlyLocal
        '
        Me.tsmmDeleteOnlyLocal.Enabled = False
        Me.tsmmDeleteOnlyLocal.Name = "tsmmDeleteOnlyLocal"
        Me.tsmmDeleteOnlyLocal.Size = New System.Drawing.Size(138, 22)
        Me.tsmmDeleteOnlyLocal.Text = "Only Local"
        '
        'tsmmDeleteDefinitive
        '
        Me.tsmmDeleteDefinitive.Enabled = False
        Me.tsmmDeleteDefinitive.Name = "tsmmDeleteDefinitive"
        Me.tsmmDeleteDefinitive.Size = New System.Drawing.Size(138, 22)
        Me.tsmmDeleteDefinitive.Text = "Definitive"
        '
        'tsmmMenuChangeKey
        '
        Me.tsmmMenuChangeKey.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmmChangeAccessKey, Me.tsmmChangeConfirmKey, Me.tsmmChangeAdmin})
        Me.tsmmMenuChangeKey.Enabled = False
        Me.tsmmMenuChangeKey.Name = "tsmmMenuChangeKey"
        Me.tsmmMenuChangeKey.Size = New System.Drawing.Size(201, 22)
        Me.tsmmMenuChangeKey.Text = "C&hange Key"
        '
        'tsmmChangeAccessKey
        '
        Me.tsmmChangeAccessKey.Enabled = False
        Me.tsmmChangeAccessKey.Name = "tsmmChangeAccessKey"
        Me.tsmmChangeAccessKey.Size = New System.Drawing.Size(202, 22)
        Me.tsmmChangeAccessKey.Text = "Change Private Key"
        '
        'tsmmChangeConfirmKey
        '
        Me.tsmmChangeConfirmKey.Enabled = False
        Me.tsmmChangeConfirmKey.Name = "tsmmChangeConfirmKey"
        Me.tsmmChangeConfirmKey.Size = New System.Drawing.Size(202, 22)
        Me.tsmmChangeConfirmKey.Text = "Change Confirm Key"
        '
        'tsmmChangeAdmin
        '
        Me.tsmmChangeAdmin.Enabled = False
        Me.tsmmChangeAdmin.Name = "tsmmChangeAdmin"
        Me.tsmmChangeAdmin.Size = New System.Drawing.Size(202, 22)
        Me.tsmmChangeAdmin.Text = "Change Admin Key"
        '
        'tsmmMenuBackup
        '
        Me.tsmmMenuBackup.Enabled = False
        Me.tsmmMenuBackup.Name = "tsmmMenuBackup"
        Me.tsmmMenuBackup.Size = New System.Drawing.Size(201, 22)
        Me.tsmmMenuBackup.Text = "&Backup"
        '
        'tsmmMenuRecovery
        '
        Me.tsmmMenuRecovery.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmmMenuRecoveryDisposeKEY, Me.tsmmMenuRecoveryAdminKEY})
        Me.tsmmMenuRecovery.Enabled = False
        Me.tsmmMenuRecovery.Name = "tsmmMenuRecovery"
        Me.tsmmMenuRecovery.Size = New System.Drawing.Size(201, 22)
        Me.tsmmMenuRecovery.Text = "Recovery"
        '
        'tsmmMenuRecoveryDisposeKEY
        '
        Me.tsmmMenuRecoveryDisposeKEY.Enabled = False
        Me.tsmmMenuRecoveryDisposeKEY.Name = "tsmmMenuRecoveryDisposeKEY"
        Me.tsmmMenuRecoveryDisposeKEY.Size = New System.Drawing.Size(151, 22)
        Me.tsmmMenuRecoveryDisposeKEY.Text = "Dispose KEY"
        '
        'tsmmMenuRecoveryAdminKEY
        '
        Me.tsmmMenuRecoveryAdminKEY.Enabled = False
        Me.tsmmMenuRecoveryAdminKEY.Name = "tsmmMenuRecoveryAdminKEY"
        Me.tsmmMenuRecoveryAdminKEY.Size = New System.Drawing.Size(151, 22)
        Me.tsmmMenuRecoveryAdminKEY.Text = "Admin KEY"
        '
        'ftsmTools
        '
        Me.ftsmTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmmToolsFastConverter})
        Me.ftsmTools.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ftsmTools.Name = "ftsmTools"
        Me.ftsmTools.Size = New System.Drawing.Size(52, 20)
        Me.ftsmTools.Text = "&Tools"
        '
        'tsmmToolsFastConverter
        '
        Me.tsmmToolsFastConverter.Name = "tsmmToolsFastConverter"
        Me.tsmmToolsFastConverter.Size = New System.Drawing.Size(165, 22)
        Me.tsmmToolsFastConverter.Text = "&Fast converter"
        '
        'ftsmHelp
        '
        Me.ftsmHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmmHelpWebSite, Me.tsmmHelpFacebookOfficalPage, Me.tsmmHelpFacebookCommunity, Me.SearchUpgradeToolStripMenuItem, Me.ToolStripSeparator3, Me.tsmmHelpInformation})
        Me.ftsmHelp.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ftsmHelp.Name = "ftsmHelp"
        Me.ftsmHelp.Size = New System.Drawing.Size(47, 20)
        Me.ftsmHelp.Text = "&Help"
        '
        'tsmmHelpWebSite
        '
        Me.tsmmHelpWebSite.Name = "tsmmHelpWebSite"
        Me.tsmmHelpWebSite.Size = New System.Drawing.Size(212, 22)
        Me.tsmmHelpWebSite.Text = "Web site"
        '
        'tsmmHelpFacebookOfficalPage
        '
        Me.tsmmHelpFacebookOfficalPage.Name = "tsmmHelpFacebookOfficalPage"
        Me.tsmmHelpFacebookOfficalPage.Size = New System.Drawing.Size(212, 22)
        Me.tsmmHelpFacebookOfficalPage.Text = "Facebook Offical Page"
        '
        'tsmmHelpFacebookCommunity
        '
        Me.tsmmHelpFacebookCommunity.Name = "tsmmHelpFacebookCommunity"
        Me.tsmmHelpFacebookCommunity.Size = New System.Drawing.Size(212, 22)
        Me.tsmmHelpFacebookCommunity.Text = "Facebook Community"
        '
        'SearchUpgradeToolStripMenuItem
        '
        Me.SearchUpgradeToolStripMenuItem.Name = "SearchUpgradeToolStripMenuItem"
        Me.SearchUpgradeToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.SearchUpgradeToolStripMenuItem.Text = "Search Upgrade"
        Me.SearchUpgradeToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(209, 6)
        '
        'tsmmHelpInformation
        '
        Me.tsmmHelpInformation.Name = "tsmmHelpInformation"
        Me.tsmmHelpInformation.Size = New System.Drawing.Size(212, 22)
        Me.tsmmHelpInformation.Text = "Information"
        '
        'tsMain
        '
        Me.tsMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tslCurrentWallet, Me.tstbWallet})
        Me.tsMain.Location = New System.Drawing.Point(0, 24)
        Me.tsMain.Name = "tsMain"
        Me.tsMain.Size = New System.Drawing.Size(997, 25)
        Me.tsMain.TabIndex = 1
        Me.tsMain.Text = "ToolStrip1"
        '
        'tslCurrentWallet
        '
        Me.tslCurrentWallet.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslCurrentWallet.Name = "tslCurrentWallet"
        Me.tslCurrentWallet.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.tslCurrentWallet.Size = New System.Drawing.Size(169, 22)
        Me.tslCurrentWallet.Text = "Current Wallet Opened: "
        '
        'tstbWallet
        '
        Me.tstbWallet.AutoSize = False
        Me.tstbWallet.BackColor = System.Drawing.Color.GhostWhite
        Me.tstbWallet.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tstbWallet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tstbWallet.Name = "tstbWallet"
        Me.tstbWallet.ReadOnly = True
        Me.tstbWallet.Size = New System.Drawing.Size(550, 22)
        Me.tstbWallet.Text = "None"
        '
        'ssMain
        '
        Me.ssMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsslStatus, Me.ToolStripStatusLabel1, Me.tsslDataPath, Me.tsslProgress})
        Me.ssMain.Location = New System.Drawing.Point(0, 631)
        Me.ssMain.Name = "ssMain"
        Me.ssMain.Size = New System.Drawing.Size(997, 22)
        Me.ssMain.TabIndex = 2
        Me.ssMain.Text = "StatusStrip1"
        '
        'tsslStatus
        '
        Me.tsslStatus.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsslStatus.ForeColor = System.Drawing.Color.Maroon
        Me.tsslStatus.Image = CType(resources.GetObject("tsslStatus.Image"), System.Drawing.Image)
        Me.tsslStatus.Name = "tsslStatus"
        Me.tsslStatus.Size = New System.Drawing.Size(151, 17)
        Me.tsslStatus.Text = "Network Connection"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(16, 17)
        Me.ToolStripStatusLabel1.Text = " | "
        '
        'tsslDataPath
        '
        Me.tsslDataPath.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsslDataPath.Name = "tsslDataPath"
        Me.tsslDataPath.Size = New System.Drawing.Size(139, 17)
        Me.tsslDataPath.Text = "Current Data Path = "
        '
        'tsslProgress
        '
        Me.tsslProgress.Name = "tsslProgress"
        Me.tsslProgress.Size = New System.Drawing.Size(200, 16)
        Me.tsslProgress.Visible = False
        '
        'pctSupport
        '
        Me.pctSupport.Location = New System.Drawing.Point(0, 52)
        Me.pctSupport.Name = "pctSupport"
        Me.pctSupport.Size = New System.Drawing.Size(100, 50)
        Me.pctSupport.TabIndex = 5
        Me.pctSupport.TabStop = False
        Me.pctSupport.Visible = False
        '
        'savMain
        '
        Me.savMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.savMain.BackColor = System.Drawing.Color.White
        Me.savMain.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.savMain.Location = New System.Drawing.Point(0, 48)
        Me.savMain.Name = "savMain"
        Me.savMain.Size = New System.Drawing.Size(997, 582)
        Me.savMain.TabIndex = 4
        Me.savMain.Visible = False
        '
        'wpMain
        '
        Me.wpMain.BackColor = System.Drawing.Color.White
        Me.wpMain.Location = New System.Drawing.Point(12, 52)
        Me.wpMain.Name = "wpMain"
        Me.wpMain.Size = New System.Drawing.Size(674, 142)
        Me.wpMain.TabIndex = 3
        Me.wpMain.Visible = False
        '
        'frmWorkArea
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ClientSize = New System.Drawing.Size(997, 653)
        Me.Controls.Add(Me.pctSupport)
        Me.Controls.Add(Me.ssMain)
        Me.Controls.Add(Me.tsMain)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.savMain)
        Me.Controls.Add(Me.wpMain)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmWorkArea"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%App Name and Slogan %"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.tsMain.ResumeLayout(False)
        Me.tsMain.PerformLayout()
        Me.ssMain.ResumeLayout(False)
        Me.ssMain.PerformLayout()
        CType(Me.pctSupport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ftsmFile As ToolStripMenuItem
    Friend WithEvents tsmmFileChangeDirectoryData As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents tsmmEditPreferences As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents tsmmExit As ToolStripMenuItem
    Friend WithEvents ftsmWallet As ToolStripMenuItem
    Friend WithEvents tsmmWalletCreateNew As ToolStripMenuItem
    Friend WithEvents tsmmSearchAndOpen As ToolStripMenuItem
    Friend WithEvents tsmmTransferCoin As ToolStripMenuItem
    Friend WithEvents tsmmMenuDelete As ToolStripMenuItem
    Friend WithEvents tsmmDeleteOnlyLocal As ToolStripMenuItem
    Friend WithEvents tsmmDeleteDefinitive As ToolStripMenuItem
    Friend WithEvents tsmmMenuBackup As ToolStripMenuItem
    Friend WithEvents tsmmMenuChangeKey As ToolStripMenuItem
    Friend WithEvents tsmmChangeAccessKey As ToolStripMenuItem
    Friend WithEvents tsmmChangeConfirmKey As ToolStripMenuItem
    Friend WithEvents tsmmChangeAdmin As ToolStripMenuItem
    Friend WithEvents ftsmHelp As ToolStripMenuItem
    Friend WithEvents tsMain As ToolStrip
    Friend WithEvents tslCurrentWallet As ToolStripLabel
    Friend WithEvents ssMain As StatusStrip
    Friend WithEvents tsslDataPath As ToolStripStatusLabel
    Friend WithEvents tsmmHelpWebSite As ToolStripMenuItem
    Friend WithEvents SearchUpgradeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents tsmmHelpInformation As ToolStripMenuItem
    Friend WithEvents tstbWallet As ToolStripTextBox
    Friend WithEvents tsslStatus As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents wpMain As WaitPlease
    Friend WithEvents savMain As SearchAndView
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents pctSupport As PictureBox
    Friend WithEvents tsmmAcquireClusterCoin As ToolStripMenuItem
    Friend WithEvents tsmmCheckIntegrity As ToolStripMenuItem
    Friend WithEvents tsmmMenuRecovery As ToolStripMenuItem
    Friend WithEvents tsmmMenuRecoveryDisposeKEY As ToolStripMenuItem
    Friend WithEvents tsmmMenuRecoveryAdminKEY As ToolStripMenuItem
    Friend WithEvents ftsmTools As ToolStripMenuItem
    Friend WithEvents tsmmToolsFastConverter As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents tsslProgress As ToolStripProgressBar
    Friend WithEvents tsmmHelpFacebookOfficalPage As ToolStripMenuItem
    Friend WithEvents tsmmHelpFacebookCommunity As ToolStripMenuItem
End Class
