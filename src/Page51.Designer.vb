<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Page51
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
    'Non modificarla utilizzando l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.chkShowAPassword = New System.Windows.Forms.CheckBox()
        Me.txtAnswer = New System.Windows.Forms.TextBox()
        Me.lblRepeat = New System.Windows.Forms.Label()
        Me.txtQuestion = New System.Windows.Forms.TextBox()
        Me.lblExplanation1 = New System.Windows.Forms.Label()
        Me.lblTitle1 = New System.Windows.Forms.Label()
        Me.ofdMain = New System.Windows.Forms.OpenFileDialog()
        Me.SuspendLayout()
        '
        'chkShowAPassword
        '
        Me.chkShowAPassword.AutoSize = True
        Me.chkShowAPassword.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShowAPassword.Location = New System.Drawing.Point(30, 330)
        Me.chkShowAPassword.Name = "chkShowAPassword"
        Me.chkShowAPassword.Size = New System.Drawing.Size(120, 17)
        Me.chkShowAPassword.TabIndex = 53
        Me.chkShowAPassword.Text = "Show an answer"
        Me.chkShowAPassword.UseVisualStyleBackColor = True
        '
        'txtAnswer
        '
        Me.txtAnswer.Location = New System.Drawing.Point(30, 228)
        Me.txtAnswer.Multiline = False
        Me.txtAnswer.Name = "txtAnswer"
        Me.txtAnswer.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtAnswer.Size = New System.Drawing.Size(440, 83)
        Me.txtAnswer.TabIndex = 52
        '
        'lblRepeat
        '
        Me.lblRepeat.AutoSize = True
        Me.lblRepeat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepeat.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRepeat.Location = New System.Drawing.Point(27, 212)
        Me.lblRepeat.Name = "lblRepeat"
        Me.lblRepeat.Size = New System.Drawing.Size(55, 13)
        Me.lblRepeat.TabIndex = 56
        Me.lblRepeat.Text = "Answer"
        '
        'txtQuestion
        '
        Me.txtQuestion.Location = New System.Drawing.Point(30, 121)
        Me.txtQuestion.Multiline = True
        Me.txtQuestion.Name = "txtQuestion"
        Me.txtQuestion.Size = New System.Drawing.Size(440, 83)
        Me.txtQuestion.TabIndex = 49
        '
        'lblExplanation1
        '
        Me.lblExplanation1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExplanation1.ForeColor = System.Drawing.Color.CadetBlue
        Me.lblExplanation1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblExplanation1.Location = New System.Drawing.Point(27, 64)
        Me.lblExplanation1.Name = "lblExplanation1"
        Me.lblExplanation1.Size = New System.Drawing.Size(495, 54)
        Me.lblExplanation1.TabIndex = 55
        Me.lblExplanation1.Text = "Insert below a question that you will be asked by the system to perform the recov" &
    "ery of the password and / or administration. Attention, the Private KEY is not r" &
    "ecoverable under any circumstances."
        '
        'lblTitle1
        '
        Me.lblTitle1.AutoSize = True
        Me.lblTitle1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTitle1.Location = New System.Drawing.Point(27, 44)
        Me.lblTitle1.Name = "lblTitle1"
        Me.lblTitle1.Size = New System.Drawing.Size(205, 13)
        Me.lblTitle1.TabIndex = 54
        Me.lblTitle1.Text = "Insert a question for recovery"
        '
        'ofdMain
        '
        Me.ofdMain.FileName = "*.*"
        '
        'Page51
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.chkShowAPassword)
        Me.Controls.Add(Me.txtAnswer)
        Me.Controls.Add(Me.lblRepeat)
        Me.Controls.Add(Me.txtQuestion)
        Me.Controls.Add(Me.lblExplanation1)
        Me.Controls.Add(Me.lblTitle1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "Page51"
        Me.Size = New System.Drawing.Size(539, 368)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents chkShowAPassword As CheckBox
    Friend WithEvents txtAnswer As TextBox
    Friend WithEvents lblRepeat As Label
    Friend WithEvents txtQuestion As TextBox
    Friend WithEvents lblExplanation1 As Label
    Friend WithEvents lblTitle1 As Label
    Friend WithEvents ofdMain As OpenFileDialog
End Class
