<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Page52
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.chkShowAPassword = New System.Windows.Forms.CheckBox()
        Me.txtUnlockCode = New System.Windows.Forms.TextBox()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.txtRecharge = New System.Windows.Forms.TextBox()
        Me.lblExplanation1 = New System.Windows.Forms.Label()
        Me.lblTitle1 = New System.Windows.Forms.Label()
        Me.ofdMain = New System.Windows.Forms.OpenFileDialog()
        Me.SuspendLayout()
        '
        'chkShowAPassword
        '
        Me.chkShowAPassword.AutoSize = True
        Me.chkShowAPassword.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShowAPassword.Location = New System.Drawing.Point(30, 279)
        Me.chkShowAPassword.Name = "chkShowAPassword"
        Me.chkShowAPassword.Size = New System.Drawing.Size(126, 17)
        Me.chkShowAPassword.TabIndex = 59
        Me.chkShowAPassword.Text = "Show a password"
        Me.chkShowAPassword.UseVisualStyleBackColor = True
        '
        'txtUnlockCode
        '
        Me.txtUnlockCode.Location = New System.Drawing.Point(30, 181)
        Me.txtUnlockCode.Multiline = True
        Me.txtUnlockCode.Name = "txtUnlockCode"
        Me.txtUnlockCode.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtUnlockCode.Size = New System.Drawing.Size(440, 83)
        Me.txtUnlockCode.TabIndex = 58
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCode.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCode.Location = New System.Drawing.Point(27, 155)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(86, 13)
        Me.lblCode.TabIndex = 62
        Me.lblCode.Text = "Unlock code"
        '
        'txtRecharge
        '
        Me.txtRecharge.Location = New System.Drawing.Point(30, 121)
        Me.txtRecharge.Name = "txtRecharge"
        Me.txtRecharge.Size = New System.Drawing.Size(440, 21)
        Me.txtRecharge.TabIndex = 57
        '
        'lblExplanation1
        '
        Me.lblExplanation1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExplanation1.ForeColor = System.Drawing.Color.CadetBlue
        Me.lblExplanation1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblExplanation1.Location = New System.Drawing.Point(27, 64)
        Me.lblExplanation1.Name = "lblExplanation1"
        Me.lblExplanation1.Size = New System.Drawing.Size(495, 54)
        Me.lblExplanation1.TabIndex = 61
        Me.lblExplanation1.Text = "Indicate the possible top-up code (and the corresponding password) to recharge th" &
    "e initial balance in the wallet once created"
        '
        'lblTitle1
        '
        Me.lblTitle1.AutoSize = True
        Me.lblTitle1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTitle1.Location = New System.Drawing.Point(27, 44)
        Me.lblTitle1.Name = "lblTitle1"
        Me.lblTitle1.Size = New System.Drawing.Size(145, 13)
        Me.lblTitle1.TabIndex = 60
        Me.lblTitle1.Text = "Recharge your wallet"
        '
        'ofdMain
        '
        Me.ofdMain.FileName = "*.*"
        '
        'Page52
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.chkShowAPassword)
        Me.Controls.Add(Me.txtUnlockCode)
        Me.Controls.Add(Me.lblCode)
        Me.Controls.Add(Me.txtRecharge)
        Me.Controls.Add(Me.lblExplanation1)
        Me.Controls.Add(Me.lblTitle1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "Page52"
        Me.Size = New System.Drawing.Size(539, 368)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkShowAPassword As CheckBox
    Friend WithEvents txtUnlockCode As TextBox
    Friend WithEvents lblCode As Label
    Friend WithEvents txtRecharge As TextBox
    Friend WithEvents lblExplanation1 As Label
    Friend WithEvents lblTitle1 As Label
    Friend WithEvents ofdMain As OpenFileDialog
End Class
