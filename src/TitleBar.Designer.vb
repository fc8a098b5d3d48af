<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TitleBar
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TitleBar))
        Me.lblStep = New System.Windows.Forms.Label()
        Me.pctIcona = New System.Windows.Forms.PictureBox()
        Me.lblApplicationTitle = New System.Windows.Forms.Label()
        Me.pbTitleBar = New System.Windows.Forms.PictureBox()
        CType(Me.pctIcona, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbTitleBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblStep
        '
        Me.lblStep.AutoSize = True
        Me.lblStep.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblStep.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Italic)
        Me.lblStep.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStep.Location = New System.Drawing.Point(678, 13)
        Me.lblStep.Name = "lblStep"
        Me.lblStep.Size = New System.Drawing.Size(58, 16)
        Me.lblStep.TabIndex = 11
        Me.lblStep.Text = "Progress"
        '
        'pctIcona
        '
        Me.pctIcona.BackColor = System.Drawing.Color.White
        Me.pctIcona.BackgroundImage = CType(resources.GetObject("pctIcona.BackgroundImage"), System.Drawing.Image)
        Me.pctIcona.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pctIcona.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctIcona.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pctIcona.InitialImage = Nothing
        Me.pctIcona.Location = New System.Drawing.Point(2, 1)
        Me.pctIcona.Name = "pctIcona"
        Me.pctIcona.Size = New System.Drawing.Size(68, 60)
        Me.pctIcona.TabIndex = 10
        Me.pctIcona.TabStop = False
        '
        'lblApplicationTitle
        '
        Me.lblApplicationTitle.AutoSize = True
        Me.lblApplicationTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblApplicationTitle.Font = New System.Drawing.Font("Tahoma", 21.75!)
        Me.lblApplicationTitle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblApplicationTitle.Location = New System.Drawing.Point(76, 13)
        Me.lblApplicationTitle.Name = "lblApplicationTitle"
        Me.lblApplicationTitle.Size = New System.Drawing.Size(122, 35)
        Me.lblApplicationTitle.TabIndex = 9
        Me.lblApplicationTitle.Text = "Title Bar"
        '
        'pbTitleBar
        '
        Me.pbTitleBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pbTitleBar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbTitleBar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pbTitleBar.Location = New System.Drawing.Point(-26, 6)
        Me.pbTitleBar.Name = "pbTitleBar"
        Me.pbTitleBar.Size = New System.Drawing.Size(791, 50)
        Me.pbTitleBar.TabIndex = 8
        Me.pbTitleBar.TabStop = False
        '
        'TitleBar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.lblStep)
        Me.Controls.Add(Me.pctIcona)
        Me.Controls.Add(Me.lblApplicationTitle)
        Me.Controls.Add(Me.pbTitleBar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "TitleBar"
        Me.Size = New System.Drawing.Size(756, 62)
        CType(Me.pctIcona, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbTitleBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblStep As Label
    Friend WithEvents pctIcona As PictureBox
    Friend WithEvents lblApplicationTitle As Label
    Friend WithEvents pbTitleBar As PictureBox
End Class
