<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class WaitPlease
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
        Me.pctHourglass = New System.Windows.Forms.PictureBox()
        Me.lblMessage = New System.Windows.Forms.Label()
        CType(Me.pctHourglass, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pctHourglass
        '
        Me.pctHourglass.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pctHourglass.Image = My.Resources.Resources.Hourglass
        Me.pctHourglass.Location = New System.Drawing.Point(312, 24)
        Me.pctHourglass.Name = "pctHourglass"
        Me.pctHourglass.Size = New System.Drawing.Size(50, 50)
        Me.pctHourglass.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pctHourglass.TabIndex = 0
        Me.pctHourglass.TabStop = False
        '
        'lblMessage
        '
        Me.lblMessage.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblMessage.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblMessage.ForeColor = System.Drawing.Color.CadetBlue
        Me.lblMessage.Location = New System.Drawing.Point(87, 84)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(500, 30)
        Me.lblMessage.TabIndex = 1
        Me.lblMessage.Text = "Please wait..."
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WaitPlease
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.pctHourglass)
        Me.Controls.Add(Me.lblMessage)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "WaitPlease"
        Me.Size = New System.Drawing.Size(674, 142)
        CType(Me.pctHourglass, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pctHourglass As System.Windows.Forms.PictureBox
    Friend WithEvents lblMessage As System.Windows.Forms.Label
End Class
