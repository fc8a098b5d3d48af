<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SearchAndView
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.swMain = New LorvoZa.SearchWallet()
        Me.ShowMain = New LorvoZa.ShowWallet()
        Me.SuspendLayout()
        '
        'swMain
        '
        Me.swMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.swMain.BackColor = System.Drawing.SystemColors.Control
        Me.swMain.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.swMain.Location = New System.Drawing.Point(0, 0)
        Me.swMain.Name = "swMain"
        Me.swMain.Size = New System.Drawing.Size(713, 424)
        Me.swMain.TabIndex = 0
        '
        'ShowMain
        '
        Me.ShowMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ShowMain.BackColor = System.Drawing.SystemColors.Control
        Me.ShowMain.Location = New System.Drawing.Point(0, 0)
        Me.ShowMain.Name = "ShowMain"
        Me.ShowMain.Size = New System.Drawing.Size(713, 424)
        Me.ShowMain.TabIndex = 1
        Me.ShowMain.Visible = False
        '
        'SearchAndView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.swMain)
        Me.Controls.Add(Me.ShowMain)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "SearchAndView"
        Me.Size = New System.Drawing.Size(713, 424)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents swMain As LorvoZa.SearchWallet
    Friend WithEvents ShowMain As LorvoZa.ShowWallet
End Class
