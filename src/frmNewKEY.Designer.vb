<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmNewKEY
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNewKEY))
        Me.lblSearch = New System.Windows.Forms.Label()
        Me.btnFileDisposeKey = New System.Windows.Forms.Button()
        Me.lblExplanation1 = New System.Windows.Forms.Label()
        Me.lblDisposeKEY = New System.Windows.Forms.Label()
        Me.txtOldKEY = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.ofdMain = New System.Windows.Forms.OpenFileDialog()
        Me.chkUseSecurePassword = New System.Windows.Forms.CheckBox()
        Me.chkShowPassword = New System.Windows.Forms.CheckBox()
        Me.txtRepeatNewKey = New System.Windows.Forms.TextBox()
        Me.lblRepeat = New System.Windows.Forms.Label()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.txtNewKEY = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblTitle1 = New System.Windows.Forms.Label()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.chkUseBackup = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblSearch
        '
        Me.lblSearch.Image = My.Resources.Resources.Key25
        Me.lblSearch.Location = New System.Drawing.Point(25, 24)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(52, 32)
        Me.lblSearch.TabIndex = 63
        '
        'btnFileDisposeKey
        '
        Me.btnFileDisposeKey.Location = New System.Drawing.Point(554, 62)
        Me.btnFileDisposeKey.Name = "btnFileDisposeKey"
        Me.btnFileDisposeKey.Size = New System.Drawing.Size(33, 22)
        Me.btnFileDisposeKey.TabIndex = 1
        Me.btnFileDisposeKey.Text = "..."
        Me.btnFileDisposeKey.UseVisualStyleBackColor = True
        '
        'lblExplanation1
        '
        Me.lblExplanation1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExplanation1.ForeColor = System.Drawing.Color.CadetBlue
        Me.lblExplanation1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblExplanation1.Location = New System.Drawing.Point(86, 41)
        Me.lblExplanation1.Name = "lblExplanation1"
        Me.lblExplanation1.Size = New System.Drawing.Size(500, 20)
        Me.lblExplanation1.TabIndex = 62
        Me.lblExplanation1.Text = "Insert below a current Privacy KEY"
        '
        'lblDisposeKEY
        '
        Me.lblDisposeKEY.AutoSize = True
        Me.lblDisposeKEY.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisposeKEY.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDisposeKEY.Location = New System.Drawing.Point(86, 21)
        Me.lblDisposeKEY.Name = "lblDisposeKEY"
        Me.lblDisposeKEY.Size = New System.Drawing.Size(86, 13)
        Me.lblDisposeKEY.TabIndex = 61
        Me.lblDisposeKEY.Text = "Dispose KEY"
        '
        'txtOldKEY
        '
        Me.txtOldKEY.Location = New System.Drawing.Point(30, 62)
        Me.txtOldKEY.Multiline = False
        Me.txtOldKEY.Name = "txtOldKEY"
        Me.txtOldKEY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtOldKEY.Size = New System.Drawing.Size(516, 62)
        Me.txtOldKEY.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 0, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(594, 55)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(99, 65)
        Me.TableLayoutPanel1.TabIndex = 60
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(6, 7)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(86, 23)
        Me.OK_Button.TabIndex = 9
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(6, 40)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(86, 22)
        Me.Cancel_Button.TabIndex = 10
        Me.Cancel_Button.Text = "&Cancel"
        '
        'ofdMain
        '
        Me.ofdMain.FileName = "*.*"
        '
        'chkUseSecurePassword
        '
        Me.chkUseSecurePassword.AutoSize = True
        Me.chkUseSecurePassword.Checked = True
        Me.chkUseSecurePassword.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUseSecurePassword.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUseSecurePassword.Location = New System.Drawing.Point(194, 432)
        Me.chkUseSecurePassword.Name = "chkUseSecurePassword"
        Me.chkUseSecurePassword.Size = New System.Drawing.Size(158, 17)
        Me.chkUseSecurePassword.TabIndex = 7
        Me.chkUseSecurePassword.Text = "Use a secure password"
        Me.chkUseSecurePassword.UseVisualStyleBackColor = True
        '
        'chkShowPassword
        '
        Me.chkShowPassword.AutoSize = True
        Me.chkShowPassword.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShowPassword.Location = New System.Drawing.Point(30, 432)
        Me.chkShowPassword.Name = "chkShowPassword"
        Me.chkShowPassword.Size = New System.Drawing.Size(126, 17)
        Me.chkShowPassword.TabIndex = 6
        Me.chkShowPassword.Text = "Show a password"
        Me.chkShowPassword.UseVisualStyleBackColor = True
        '
        'txtRepeatNewKey
        '
        Me.txtRepeatNewKey.Location = New System.Drawing.Point(30, 330)
        Me.txtRepeatNewKey.Multiline = False
        Me.txtRepeatNewKey.Name = "txtRepeatNewKey"
        Me.txtRepeatNewKey.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtRepeatNewKey.Size = New System.Drawing.Size(513, 83)
        Me.txtRepeatNewKey.TabIndex = 5
        '
        'lblRepeat
        '
        Me.lblRepeat.AutoSize = True
        Me.lblRepeat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepeat.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRepeat.Location = New System.Drawing.Point(27, 314)
        Me.lblRepeat.Name = "lblRepeat"
        Me.lblRepeat.Size = New System.Drawing.Size(52, 13)
        Me.lblRepeat.TabIndex = 71
        Me.lblRepeat.Text = "Repeat"
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(550, 223)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(36, 22)
        Me.btnBrowse.TabIndex = 3
        Me.btnBrowse.Text = "..."
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'txtNewKEY
        '
        Me.txtNewKEY.Location = New System.Drawing.Point(30, 223)
        Me.txtNewKEY.Multiline = False
        Me.txtNewKEY.Name = "txtNewKEY"
        Me.txtNewKEY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNewKEY.Size = New System.Drawing.Size(513, 83)
        Me.txtNewKEY.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.CadetBlue
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(27, 166)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(520, 54)
        Me.Label1.TabIndex = 70
        Me.Label1.Text = "Enter a keyword or select the contents of a file to validate a token transfer tra" &
    "nsaction to another portfolio. Therefore, the key will not be stored, properly g" &
    "uard it. Don't lose it!"
        '
        'lblTitle1
        '
        Me.lblTitle1.AutoSize = True
        Me.lblTitle1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTitle1.Location = New System.Drawing.Point(27, 146)
        Me.lblTitle1.Name = "lblTitle1"
        Me.lblTitle1.Size = New System.Drawing.Size(323, 13)
        Me.lblTitle1.TabIndex = 69
        Me.lblTitle1.Text = "Insert a New Crypto KEY to dispose an operation"
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(550, 251)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(36, 22)
        Me.btnDelete.TabIndex = 4
        Me.btnDelete.Text = "X"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'chkUseBackup
        '
        Me.chkUseBackup.AutoSize = True
        Me.chkUseBackup.Checked = True
        Me.chkUseBackup.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUseBackup.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUseBackup.Location = New System.Drawing.Point(385, 432)
        Me.chkUseBackup.Name = "chkUseBackup"
        Me.chkUseBackup.Size = New System.Drawing.Size(153, 17)
        Me.chkUseBackup.TabIndex = 8
        Me.chkUseBackup.Text = "Make a backup before"
        Me.chkUseBackup.UseVisualStyleBackColor = True
        '
        'frmNewKEY
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(701, 465)
        Me.Controls.Add(Me.chkUseBackup)
        Me.Controls.Add(Me.chkUseSecurePassword)
        Me.Controls.Add(Me.chkShowPassword)
        Me.Controls.Add(Me.txtRepeatNewKey)
        Me.Controls.Add(Me.lblRepeat)
        Me.Controls.Add(Me.btnBrowse)
        Me.Controls.Add(Me.txtNewKEY)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblTitle1)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.lblSearch)
        Me.Controls.Add(Me.btnFileDisposeKey)
        Me.Controls.Add(Me.lblExplanation1)
        Me.Controls.Add(Me.lblDisposeKEY)
        Me.Controls.Add(Me.txtOldKEY)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNewKEY"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Change KEY"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblSearch As Label
    Friend WithEvents btnFileDisposeKey As Button
    Friend WithEvents lblExplanation1 As Label
    Friend WithEvents lblDisposeKEY As Label
    Friend WithEvents txtOldKEY As TextBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents ofdMain As OpenFileDialog
    Friend WithEvents chkUseSecurePassword As CheckBox
    Friend WithEvents chkShowPassword As CheckBox
    Friend WithEvents txtRepeatNewKey As TextBox
    Friend WithEvents lblRepeat As Label
    Friend WithEvents btnBrowse As Button
    Friend WithEvents txtNewKEY As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents lblTitle1 As Label
    Friend WithEvents btnDelete As Button
    Friend WithEvents chkUseBackup As CheckBox
End Class
