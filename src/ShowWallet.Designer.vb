<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ShowWallet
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
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.lblWalletID = New System.Windows.Forms.Label()
        Me.txtWalletID = New System.Windows.Forms.TextBox()
        Me.lblBalanceAvailable = New System.Windows.Forms.Label()
        Me.lblBalanceLocked = New System.Windows.Forms.Label()
        Me.lblCreationDate = New System.Windows.Forms.Label()
        Me.lblLastAccess = New System.Windows.Forms.Label()
        Me.lblLastUpdate = New System.Windows.Forms.Label()
        Me.lvOperations = New System.Windows.Forms.ListView()
        Me.chDate = New System.Windows.Forms.ColumnHeader()
        Me.chType = New System.Windows.Forms.ColumnHeader()
        Me.chAmount = New System.Windows.Forms.ColumnHeader()
        Me.chVersus = New System.Windows.Forms.ColumnHeader()
        Me.chDetail = New System.Windows.Forms.ColumnHeader()
        Me.chBalance = New System.Windows.Forms.ColumnHeader()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("Tahoma", 15.75!)
        Me.lblName.Location = New System.Drawing.Point(18, 12)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(72, 25)
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "Wallet"
        '
        'lblNote
        '
        Me.lblNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNote.ForeColor = System.Drawing.Color.CadetBlue
        Me.lblNote.Location = New System.Drawing.Point(21, 44)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(560, 18)
        Me.lblNote.TabIndex = 1
        '
        'lblWalletID
        '
        Me.lblWalletID.AutoSize = True
        Me.lblWalletID.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWalletID.Location = New System.Drawing.Point(21, 72)
        Me.lblWalletID.Name = "lblWalletID"
        Me.lblWalletID.Size = New System.Drawing.Size(66, 13)
        Me.lblWalletID.TabIndex = 2
        Me.lblWalletID.Text = "Wallet ID"
        '
        'txtWalletID
        '
        Me.txtWalletID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtWalletID.BackColor = System.Drawing.Color.White
        Me.txtWalletID.Location = New System.Drawing.Point(110, 69)
        Me.txtWalletID.Name = "txtWalletID"
        Me.txtWalletID.ReadOnly = True
        Me.txtWalletID.Size = New System.Drawing.Size(583, 21)
        Me.txtWalletID.TabIndex = 3
        '
        'lblBalanceAvailable
        '
        Me.lblBalanceAvailable.AutoSize = True
        Me.lblBalanceAvailable.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalanceAvailable.Location = New System.Drawing.Point(21, 104)
        Me.lblBalanceAvailable.Name = "lblBalanceAvailable"
        Me.lblBalanceAvailable.Size = New System.Drawing.Size(120, 13)
        Me.lblBalanceAvailable.TabIndex = 4
        Me.lblBalanceAvailable.Text = "Available balance"
        '
        'lblBalanceLocked
        '
        Me.lblBalanceLocked.AutoSize = True
        Me.lblBalanceLocked.Location = New System.Drawing.Point(21, 126)
        Me.lblBalanceLocked.Name = "lblBalanceLocked"
        Me.lblBalanceLocked.Size = New System.Drawing.Size(97, 13)
        Me.lblBalanceLocked.TabIndex = 5
        Me.lblBalanceLocked.Text = "Locked balance"
        '
        'lblCreationDate
        '
        Me.lblCreationDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCreationDate.AutoSize = True
        Me.lblCreationDate.ForeColor = System.Drawing.Color.CadetBlue
        Me.lblCreationDate.Location = New System.Drawing.Point(430, 104)
        Me.lblCreationDate.Name = "lblCreationDate"
        Me.lblCreationDate.Size = New System.Drawing.Size(53, 13)
        Me.lblCreationDate.TabIndex = 6
        Me.lblCreationDate.Text = "Created"
        '
        'lblLastAccess
        '
        Me.lblLastAccess.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLastAccess.AutoSize = True
        Me.lblLastAccess.ForeColor = System.Drawing.Color.CadetBlue
        Me.lblLastAccess.Location = New System.Drawing.Point(430, 122)
        Me.lblLastAccess.Name = "lblLastAccess"
        Me.lblLastAccess.Size = New System.Drawing.Size(75, 13)
        Me.lblLastAccess.TabIndex = 7
        Me.lblLastAccess.Text = "Last access"
        '
        'lblLastUpdate
        '
        Me.lblLastUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLastUpdate.AutoSize = True
        Me.lblLastUpdate.ForeColor = System.Drawing.Color.CadetBlue
        Me.lblLastUpdate.Location = New System.Drawing.Point(430, 140)
        Me.lblLastUpdate.Name = "lblLastUpdate"
        Me.lblLastUpdate.Size = New System.Drawing.Size(77, 13)
        Me.lblLastUpdate.TabIndex = 8
        Me.lblLastUpdate.Text = "Last update"
        '
        'lvOperations
        '
        Me.lvOperations.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvOperations.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chDate, Me.chType, Me.chAmount, Me.chVersus, Me.chDetail, Me.chBalance})
        Me.lvOperations.FullRowSelect = True
        Me.lvOperations.GridLines = True
        Me.lvOperations.HideSelection = False
        Me.lvOperations.Location = New System.Drawing.Point(21, 166)
        Me.lvOperations.MultiSelect = False
        Me.lvOperations.Name = "lvOperations"
        Me.lvOperations.Size = New System.Drawing.Size(672, 242)
        Me.lvOperations.TabIndex = 9
        Me.lvOperations.UseCompatibleStateImageBehavior = False
        Me.lvOperations.View = System.Windows.Forms.View.Details
        '
        'chDate
        '
        Me.chDate.Text = "Date"
        Me.chDate.Width = 115
        '
        'chType
        '
        Me.chType.Text = "Type"
        Me.chType.Width = 135
        '
        'chAmount
        '
        Me.chAmount.Text = "Amount"
        Me.chAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.chAmount.Width = 90
        '
        'chVersus
        '
        Me.chVersus.Text = "Counterpart"
        Me.chVersus.Width = 120
        '
        'chDetail
        '
        Me.chDetail.Text = "Detail"
        Me.chDetail.Width = 115
        '
        'chBalance
        '
        Me.chBalance.Text = "Balance after"
        Me.chBalance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.chBalance.Width = 90
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Location = New System.Drawing.Point(602, 14)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(91, 23)
        Me.btnClose.TabIndex = 10
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'ShowWallet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblNote)
        Me.Controls.Add(Me.lblWalletID)
        Me.Controls.Add(Me.txtWalletID)
        Me.Controls.Add(Me.lblBalanceAvailable)
        Me.Controls.Add(Me.lblBalanceLocked)
        Me.Controls.Add(Me.lblCreationDate)
        Me.Controls.Add(Me.lblLastAccess)
        Me.Controls.Add(Me.lblLastUpdate)
        Me.Controls.Add(Me.lvOperations)
        Me.Controls.Add(Me.btnClose)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ShowWallet"
        Me.Size = New System.Drawing.Size(713, 424)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents lblWalletID As System.Windows.Forms.Label
    Friend WithEvents txtWalletID As System.Windows.Forms.TextBox
    Friend WithEvents lblBalanceAvailable As System.Windows.Forms.Label
    Friend WithEvents lblBalanceLocked As System.Windows.Forms.Label
    Friend WithEvents lblCreationDate As System.Windows.Forms.Label
    Friend WithEvents lblLastAccess As System.Windows.Forms.Label
    Friend WithEvents lblLastUpdate As System.Windows.Forms.Label
    Friend WithEvents lvOperations As System.Windows.Forms.ListView
    Friend WithEvents chDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents chType As System.Windows.Forms.ColumnHeader
    Friend WithEvents chAmount As System.Windows.Forms.ColumnHeader
    Friend WithEvents chVersus As System.Windows.Forms.ColumnHeader
    Friend WithEvents chDetail As System.Windows.Forms.ColumnHeader
    Friend WithEvents chBalance As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
