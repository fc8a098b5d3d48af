<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditSettings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditSettings))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.lblLanguage = New System.Windows.Forms.Label()
        Me.cmbLanguage = New System.Windows.Forms.ComboBox()
        Me.lblUseCurrency = New System.Windows.Forms.Label()
        Me.cmbUseCurrency = New System.Windows.Forms.ComboBox()
        Me.lblCurrencyCompare = New System.Windows.Forms.Label()
        Me.cmbCurrencyCompare = New System.Windows.Forms.ComboBox()
        Me.lblURLMainDNS = New System.Windows.Forms.Label()
        Me.txtURLMainDNS = New System.Windows.Forms.TextBox()
        Me.lblForcePathData = New System.Windows.Forms.Label()
        Me.txtForceDataPath = New System.Windows.Forms.TextBox()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.chkDontShowCreateWalletInformation = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(323, 220)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(170, 29)
        Me.TableLayoutPanel1.TabIndex = 12
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(78, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "&OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(88, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(78, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "&Cancel"
        '
        'lblLanguage
        '
        Me.lblLanguage.AutoSize = True
        Me.lblLanguage.Location = New System.Drawing.Point(9, 15)
        Me.lblLanguage.Name = "lblLanguage"
        Me.lblLanguage.Size = New System.Drawing.Size(63, 13)
        Me.lblLanguage.TabIndex = 0
        Me.lblLanguage.Text = "&Language"
        '
        'cmbLanguage
        '
        Me.cmbLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLanguage.Items.AddRange(New Object() {"EN", "IT"})
        Me.cmbLanguage.Location = New System.Drawing.Point(200, 12)
        Me.cmbLanguage.Name = "cmbLanguage"
        Me.cmbLanguage.Size = New System.Drawing.Size(120, 21)
        Me.cmbLanguage.TabIndex = 1
        '
        'lblUseCurrency
        '
        Me.lblUseCurrency.AutoSize = True
        Me.lblUseCurrency.Location = New System.Drawing.Point(9, 42)
        Me.lblUseCurrency.Name = "lblUseCurrency"
        Me.lblUseCurrency.Size = New System.Drawing.Size(90, 13)
        Me.lblUseCurrency.TabIndex = 2
        Me.lblUseCurrency.Text = "&Main currency"
        '
        'cmbUseCurrency
        '
        Me.cmbUseCurrency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUseCurrency.Location = New System.Drawing.Point(200, 39)
        Me.cmbUseCurrency.Name = "cmbUseCurrency"
        Me.cmbUseCurrency.Size = New System.Drawing.Size(120, 21)
        Me.cmbUseCurrency.TabIndex = 3
        '
        'lblCurrencyCompare
        '
        Me.lblCurrencyCompare.AutoSize = True
        Me.lblCurrencyCompare.Location = New System.Drawing.Point(9, 69)
        Me.lblCurrencyCompare.Name = "lblCurrencyCompare"
        Me.lblCurrencyCompare.Size = New System.Drawing.Size(120, 13)
        Me.lblCurrencyCompare.TabIndex = 4
        Me.lblCurrencyCompare.Text = "C&ompare currency"
        '
        'cmbCurrencyCompare
        '
        Me.cmbCurrencyCompare.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCurrencyCompare.Location = New System.Drawing.Point(200, 66)
        Me.cmbCurrencyCompare.Name = "cmbCurrencyCompare"
        Me.cmbCurrencyCompare.Size = New System.Drawing.Size(120, 21)
        Me.cmbCurrencyCompare.TabIndex = 5
        '
        'lblURLMainDNS
        '
        Me.lblURLMainDNS.AutoSize = True
        Me.lblURLMainDNS.Location = New System.Drawing.Point(9, 96)
        Me.lblURLMainDNS.Name = "lblURLMainDNS"
        Me.lblURLMainDNS.Size = New System.Drawing.Size(170, 13)
        Me.lblURLMainDNS.TabIndex = 6
        Me.lblURLMainDNS.Text = "Address of the network's main &DNS"
        '
        'txtURLMainDNS
        '
        Me.txtURLMainDNS.Location = New System.Drawing.Point(12, 112)
        Me.txtURLMainDNS.Name = "txtURLMainDNS"
        Me.txtURLMainDNS.Size = New System.Drawing.Size(477, 21)
        Me.txtURLMainDNS.TabIndex = 7
        '
        'lblForcePathData
        '
        Me.lblForcePathData.AutoSize = True
        Me.lblForcePathData.Location = New System.Drawing.Point(9, 141)
        Me.lblForcePathData.Name = "lblForcePathData"
        Me.lblForcePathData.Size = New System.Drawing.Size(250, 13)
        Me.lblForcePathData.TabIndex = 8
        Me.lblForcePathData.Text = "Data &path (empty: the settings folder)"
        '
        'txtForceDataPath
        '
        Me.txtForceDataPath.Location = New System.Drawing.Point(12, 157)
        Me.txtForceDataPath.Name = "txtForceDataPath"
        Me.txtForceDataPath.Size = New System.Drawing.Size(440, 21)
        Me.txtForceDataPath.TabIndex = 9
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(458, 157)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(31, 22)
        Me.btnBrowse.TabIndex = 10
        Me.btnBrowse.Text = "..."
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'chkDontShowCreateWalletInformation
        '
        Me.chkDontShowCreateWalletInformation.AutoSize = True
        Me.chkDontShowCreateWalletInformation.Location = New System.Drawing.Point(12, 190)
        Me.chkDontShowCreateWalletInformation.Name = "chkDontShowCreateWalletInformation"
        Me.chkDontShowCreateWalletInformation.Size = New System.Drawing.Size(330, 17)
        Me.chkDontShowCreateWalletInformation.TabIndex = 11
        Me.chkDontShowCreateWalletInformation.Text = "Do&n't show the information before creating a wallet"
        Me.chkDontShowCreateWalletInformation.UseVisualStyleBackColor = True
        '
        'frmEditSettings
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(507, 261)
        Me.Controls.Add(Me.chkDontShowCreateWalletInformation)
        Me.Controls.Add(Me.btnBrowse)
        Me.Controls.Add(Me.txtForceDataPath)
        Me.Controls.Add(Me.lblForcePathData)
        Me.Controls.Add(Me.txtURLMainDNS)
        Me.Controls.Add(Me.lblURLMainDNS)
        Me.Controls.Add(Me.cmbCurrencyCompare)
        Me.Controls.Add(Me.lblCurrencyCompare)
        Me.Controls.Add(Me.cmbUseCurrency)
        Me.Controls.Add(Me.lblUseCurrency)
        Me.Controls.Add(Me.cmbLanguage)
        Me.Controls.Add(Me.lblLanguage)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEditSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Preferences"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents lblLanguage As Label
    Friend WithEvents cmbLanguage As ComboBox
    Friend WithEvents lblUseCurrency As Label
    Friend WithEvents cmbUseCurrency As ComboBox
    Friend WithEvents lblCurrencyCompare As Label
    Friend WithEvents cmbCurrencyCompare As ComboBox
    Friend WithEvents lblURLMainDNS As Label
    Friend WithEvents txtURLMainDNS As TextBox
    Friend WithEvents lblForcePathData As Label
    Friend WithEvents txtForceDataPath As TextBox
    Friend WithEvents btnBrowse As Button
    Friend WithEvents chkDontShowCreateWalletInformation As CheckBox
End Class
