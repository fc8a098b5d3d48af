<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Page1
    Inherits System.Windows.Forms.UserControl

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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblExplanation2 = New System.Windows.Forms.Label()
        Me.lblTitle2 = New System.Windows.Forms.Label()
        Me.lblExplanation1 = New System.Windows.Forms.Label()
        Me.lblTitle1 = New System.Windows.Forms.Label()
        Me.lblTitle3 = New System.Windows.Forms.Label()
        Me.lblExplanation3 = New System.Windows.Forms.Label()
        Me.lblExplanation4 = New System.Windows.Forms.Label()
        Me.lblTitle4 = New System.Windows.Forms.Label()
        Me.chkDontShowInFuture = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'lblExplanation2
        '
        Me.lblExplanation2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExplanation2.ForeColor = System.Drawing.Color.CadetBlue
        Me.lblExplanation2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblExplanation2.Location = New System.Drawing.Point(27, 118)
        Me.lblExplanation2.Name = "lblExplanation2"
        Me.lblExplanation2.Size = New System.Drawing.Size(495, 20)
        Me.lblExplanation2.TabIndex = 27
        Me.lblExplanation2.Text = "Through a wallet you can deposit coins and transfer them to another wallet."
        '
        'lblTitle2
        '
        Me.lblTitle2.AutoSize = True
        Me.lblTitle2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTitle2.Location = New System.Drawing.Point(27, 96)
        Me.lblTitle2.Name = "lblTitle2"
        Me.lblTitle2.Size = New System.Drawing.Size(89, 13)
        Me.lblTitle2.TabIndex = 26
        Me.lblTitle2.Text = "What is for ?"
        '
        'lblExplanation1
        '
        Me.lblExplanation1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExplanation1.ForeColor = System.Drawing.Color.CadetBlue
        Me.lblExplanation1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblExplanation1.Location = New System.Drawing.Point(27, 64)
        Me.lblExplanation1.Name = "lblExplanation1"
        Me.lblExplanation1.Size = New System.Drawing.Size(495, 20)
        Me.lblExplanation1.TabIndex = 25
        Me.lblExplanation1.Text = "A Wallet is an electronic and personal container for a coin."
        '
        'lblTitle1
        '
        Me.lblTitle1.AutoSize = True
        Me.lblTitle1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTitle1.Location = New System.Drawing.Point(27, 44)
        Me.lblTitle1.Name = "lblTitle1"
        Me.lblTitle1.Size = New System.Drawing.Size(123, 13)
        Me.lblTitle1.TabIndex = 24
        Me.lblTitle1.Text = "What is a Wallet ?"
        '
        'lblTitle3
        '
        Me.lblTitle3.AutoSize = True
        Me.lblTitle3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTitle3.Location = New System.Drawing.Point(27, 151)
        Me.lblTitle3.Name = "lblTitle3"
        Me.lblTitle3.Size = New System.Drawing.Size(210, 13)
        Me.lblTitle3.TabIndex = 28
        Me.lblTitle3.Text = "Where is the portfolio created?"
        '
        'lblExplanation3
        '
        Me.lblExplanation3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExplanation3.ForeColor = System.Drawing.Color.CadetBlue
        Me.lblExplanation3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblExplanation3.Location = New System.Drawing.Point(27, 176)
        Me.lblExplanation3.Name = "lblExplanation3"
        Me.lblExplanation3.Size = New System.Drawing.Size(495, 34)
        Me.lblExplanation3.TabIndex = 29
        Me.lblExplanation3.Text = "The portfolio for LorvoZa is created on the user's device in encrypted f" &
    "orm to ensure maximum security."
        '
        'lblExplanation4
        '
        Me.lblExplanation4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExplanation4.ForeColor = System.Drawing.Color.CadetBlue
        Me.lblExplanation4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblExplanation4.Location = New System.Drawing.Point(27, 243)
        Me.lblExplanation4.Name = "lblExplanation4"
        Me.lblExplanation4.Size = New System.Drawing.Size(495, 34)
        Me.lblExplanation4.TabIndex = 31
        Me.lblExplanation4.Text = "Yes, both the portfolio and the operations are stored on the user's support. Each" &
    " operation is still subject to an online validity check."
        '
        'lblTitle4
        '
        Me.lblTitle4.AutoSize = True
        Me.lblTitle4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTitle4.Location = New System.Drawing.Point(27, 221)
        Me.lblTitle4.Name = "lblTitle4"
        Me.lblTitle4.Size = New System.Drawing.Size(210, 13)
        Me.lblTitle4.TabIndex = 30
        Me.lblTitle4.Text = "Where is the portfolio created?"
        '
        'chkDontShowInFuture
        '
        Me.chkDontShowInFuture.AutoSize = True
        Me.chkDontShowInFuture.Location = New System.Drawing.Point(16, 306)
        Me.chkDontShowInFuture.Name = "chkDontShowInFuture"
        Me.chkDontShowInFuture.Size = New System.Drawing.Size(175, 17)
        Me.chkDontShowInFuture.TabIndex = 32
        Me.chkDontShowInFuture.Text = "Don't shot this page again"
        Me.chkDontShowInFuture.UseVisualStyleBackColor = True
        '
        'Page1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.chkDontShowInFuture)
        Me.Controls.Add(Me.lblExplanation4)
        Me.Controls.Add(Me.lblTitle4)
        Me.Controls.Add(Me.lblExplanation3)
        Me.Controls.Add(Me.lblTitle3)
        Me.Controls.Add(Me.lblExplanation2)
        Me.Controls.Add(Me.lblTitle2)
        Me.Controls.Add(Me.lblExplanation1)
        Me.Controls.Add(Me.lblTitle1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "Page1"
        Me.Size = New System.Drawing.Size(539, 368)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblExplanation2 As Label
    Friend WithEvents lblTitle2 As Label
    Friend WithEvents lblExplanation1 As Label
    Friend WithEvents lblTitle1 As Label
    Friend WithEvents lblTitle3 As Label
    Friend WithEvents lblExplanation3 As Label
    Friend WithEvents lblExplanation4 As Label
    Friend WithEvents lblTitle4 As Label
    Friend WithEvents chkDontShowInFuture As CheckBox
End Class
