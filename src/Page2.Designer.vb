<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Page2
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
        Me.txtAnnotation = New System.Windows.Forms.TextBox()
        Me.lblAnnotation = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.lblExplanation1 = New System.Windows.Forms.Label()
        Me.lblTitle1 = New System.Windows.Forms.Label()
        Me.ofdMain = New System.Windows.Forms.OpenFileDialog()
        Me.SuspendLayout()
        '
        'txtAnnotation
        '
        Me.txtAnnotation.Location = New System.Drawing.Point(28, 160)
        Me.txtAnnotation.Multiline = True
        Me.txtAnnotation.Name = "txtAnnotation"
        Me.txtAnnotation.Size = New System.Drawing.Size(440, 140)
        Me.txtAnnotation.TabIndex = 35
        '
        'lblAnnotation
        '
        Me.lblAnnotation.AutoSize = True
        Me.lblAnnotation.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnnotation.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAnnotation.Location = New System.Drawing.Point(27, 144)
        Me.lblAnnotation.Name = "lblAnnotation"
        Me.lblAnnotation.Size = New System.Drawing.Size(68, 13)
        Me.lblAnnotation.TabIndex = 39
        Me.lblAnnotation.Text = "Annotation"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(28, 103)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(440, 21)
        Me.txtName.TabIndex = 32
        '
        'lblExplanation1
        '
        Me.lblExplanation1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExplanation1.ForeColor = System.Drawing.Color.CadetBlue
        Me.lblExplanation1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblExplanation1.Location = New System.Drawing.Point(27, 64)
        Me.lblExplanation1.Name = "lblExplanation1"
        Me.lblExplanation1.Size = New System.Drawing.Size(442, 36)
        Me.lblExplanation1.TabIndex = 38
        Me.lblExplanation1.Text = "Insert the name and (optional) an annotation of the wallet. Both information are " &
    "internal and it's not trasmit into the network."
        '
        'lblTitle1
        '
        Me.lblTitle1.AutoSize = True
        Me.lblTitle1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTitle1.Location = New System.Drawing.Point(27, 44)
        Me.lblTitle1.Name = "lblTitle1"
        Me.lblTitle1.Size = New System.Drawing.Size(223, 13)
        Me.lblTitle1.TabIndex = 37
        Me.lblTitle1.Text = "Name and Internal Note of wallet"
        '
        'ofdMain
        '
        Me.ofdMain.FileName = "*.*"
        '
        'Page2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.txtAnnotation)
        Me.Controls.Add(Me.lblAnnotation)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.lblExplanation1)
        Me.Controls.Add(Me.lblTitle1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "Page2"
        Me.Size = New System.Drawing.Size(539, 368)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtAnnotation As TextBox
    Friend WithEvents lblAnnotation As Label
    Friend WithEvents txtName As TextBox
    Friend WithEvents lblExplanation1 As Label
    Friend WithEvents lblTitle1 As Label
    Friend WithEvents ofdMain As OpenFileDialog
End Class
