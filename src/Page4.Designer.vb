<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Page4
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
    'Può essere modificata in modalità Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkShowAPassword = New System.Windows.Forms.CheckBox()
        Me.txtRepeatCommitKey = New System.Windows.Forms.TextBox()
        Me.lblRepeat = New System.Windows.Forms.Label()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.txtCommitKey = New System.Windows.Forms.TextBox()
        Me.lblExplanation1 = New System.Windows.Forms.Label()
        Me.lblTitle1 = New System.Windows.Forms.Label()
        Me.ofdMain = New System.Windows.Forms.OpenFileDialog()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.chkUseSecurePassword = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'chkShowAPassword
        '
        Me.chkShowAPassword.AutoSize = True
        Me.chkShowAPassword.Location = New System.Drawing.Point(30, 330)
        Me.chkShowAPassword.Name = "chkShowAPassword"
        Me.chkShowAPassword.Size = New System.Drawing.Size(126, 17)
        Me.chkShowAPassword.TabIndex = 36
        Me.chkShowAPassword.Text = "Show a password"
        Me.chkShowAPassword.UseVisualStyleBackColor = True
        '
        'txtRepeatCommitKey
        '
        Me.txtRepeatCommitKey.Location = New System.Drawing.Point(30, 228)
        Me.txtRepeatCommitKey.Multiline = False
        Me.txtRepeatCommitKey.Name = "txtRepeatCommitKey"
        Me.txtRepeatCommitKey.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtRepeatCommitKey.Size = New System.Drawing.Size(440, 83)
        Me.txtRepeatCommitKey.TabIndex = 35
        '
        'lblRepeat
        '
        Me.lblRepeat.AutoSize = True
        Me.lblRepeat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepeat.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRepeat.Location = New System.Drawing.Point(27, 212)
        Me.lblRepeat.Name = "lblRepeat"
        Me.lblRepeat.Size = New System.Drawing.Size(52, 13)
        Me.lblRepeat.TabIndex = 39
        Me.lblRepeat.Text = "Repeat"
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(476, 121)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(31, 22)
        Me.btnBrowse.TabIndex = 33
        Me.btnBrowse.Text = "..."
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'txtCommitKey
        '
        Me.txtCommitKey.Location = New System.Drawing.Point(30, 121)
        Me.txtCommitKey.Multiline = False
        Me.txtCommitKey.Name = "txtCommitKey"
        Me.txtCommitKey.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtCommitKey.Size = New System.Drawing.Size(440, 83)
        Me.txtCommitKey.TabIndex = 32
        '
        'lblExplanation1
        '
        Me.lblExplanation1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExplanation1.ForeColor = System.Drawing.Color.CadetBlue
        Me.lblExplanation1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblExplanation1.Location = New System.Drawing.Point(27, 64)
        Me.lblExplanation1.Name = "lblExplanation1"
        Me.lblExplanation1.Size = New System.Drawing.Size(495, 54)
        Me.lblExplanation1.TabIndex = 38
        Me.lblExplanation1.Text = "Enter a keyword or select the contents of a file to validate a token transfer tra" &
    "nsaction to another portfolio. Therefore, the key will not be stored, properly g" &
    "uard it. Don't lose it!"
        '
        'lblTitle1
        '
        Me.lblTitle1.AutoSize = True
        Me.lblTitle1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTitle1.Location = New System.Drawing.Point(27, 44)
        Me.lblTitle1.Name = "lblTitle1"
        Me.lblTitle1.Size = New System.Drawing.Size(292, 13)
        Me.lblTitle1.TabIndex = 37
        Me.lblTitle1.Text = "Insert a Crypto KEY to dispose an operation"
        '
        'ofdMain
        '
        Me.ofdMain.FileName = "*.*"
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(476, 149)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(31, 22)
        Me.btnDelete.TabIndex = 34
        Me.btnDelete.Text = "X"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'chkUseSecurePassword
        '
        Me.chkUseSecurePassword.AutoSize = True
        Me.chkUseSecurePassword.Checked = True
        Me.chkUseSecurePassword.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUseSecurePassword.Location = New System.Drawing.Point(180, 330)
        Me.chkUseSecurePassword.Name = "chkUseSecurePassword"
        Me.chkUseSecurePassword.Size = New System.Drawing.Size(158, 17)
        Me.chkUseSecurePassword.TabIndex = 40
        Me.chkUseSecurePassword.Text = "Use a secure password"
        Me.chkUseSecurePassword.UseVisualStyleBackColor = True
        '
        'Page4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.chkUseSecurePassword)
        Me.Controls.Add(Me.chkShowAPassword)
        Me.Controls.Add(Me.txtRepeatCommitKey)
        Me.Controls.Add(Me.lblRepeat)
        Me.Controls.Add(Me.btnBrowse)
        Me.Controls.Add(Me.txtCommitKey)
        Me.Controls.Add(Me.lblExplanation1)
        Me.Controls.Add(Me.lblTitle1)
        Me.Controls.Add(Me.btnDelete)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "Page4"
        Me.Size = New System.Drawing.Size(539, 368)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkShowAPassword As CheckBox
    Friend WithEvents txtRepeatCommitKey As TextBox
    Friend WithEvents lblRepeat As Label
    Friend WithEvents btnBrowse As Button
    Friend WithEvents txtCommitKey As TextBox
    Friend WithEvents lblExplanation1 As Label
    Friend WithEvents lblTitle1 As Label
    Friend WithEvents ofdMain As OpenFileDialog
    Friend WithEvents btnDelete As Button
    Friend WithEvents chkUseSecurePassword As CheckBox
End Class
