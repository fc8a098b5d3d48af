<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWalletCreateNew
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWalletCreateNew))
        Me.ttlMain = New LorvoZa.TitleBar()
        Me.advMain = New LorvoZa.AdvancedBar()
        Me.navMain = New LorvoZa.NavigationBar()
        Me.pg1 = New LorvoZa.Page1()
        Me.pg2 = New LorvoZa.Page2()
        Me.pg3 = New LorvoZa.Page3()
        Me.pg4 = New LorvoZa.Page4()
        Me.pg5 = New LorvoZa.Page5()
        Me.pg51 = New LorvoZa.Page51()
        Me.pg52 = New LorvoZa.Page52()
        Me.pg6 = New LorvoZa.Page6()
        Me.SuspendLayout()
        '
        'ttlMain
        '
        Me.ttlMain.Location = New System.Drawing.Point(0, 0)
        Me.ttlMain.Name = "ttlMain"
        Me.ttlMain.Size = New System.Drawing.Size(756, 62)
        Me.ttlMain.TabIndex = 2
        Me.ttlMain.Title = "Create New Wallet"
        '
        'advMain
        '
        Me.advMain.Location = New System.Drawing.Point(0, 62)
        Me.advMain.Name = "advMain"
        Me.advMain.Size = New System.Drawing.Size(200, 368)
        Me.advMain.TabIndex = 3
        '
        'navMain
        '
        Me.navMain.Location = New System.Drawing.Point(0, 434)
        Me.navMain.Name = "navMain"
        Me.navMain.Size = New System.Drawing.Size(756, 39)
        Me.navMain.TabIndex = 1
        '
        'pg1
        '
        Me.pg1.Location = New System.Drawing.Point(210, 62)
        Me.pg1.Name = "pg1"
        Me.pg1.Size = New System.Drawing.Size(539, 368)
        Me.pg1.TabIndex = 0
        Me.pg1.Visible = False
        '
        'pg2
        '
        Me.pg2.Location = New System.Drawing.Point(210, 62)
        Me.pg2.Name = "pg2"
        Me.pg2.Size = New System.Drawing.Size(539, 368)
        Me.pg2.TabIndex = 0
        Me.pg2.Visible = False
        '
        'pg3
        '
        Me.pg3.Location = New System.Drawing.Point(210, 62)
        Me.pg3.Name = "pg3"
        Me.pg3.Size = New System.Drawing.Size(539, 368)
        Me.pg3.TabIndex = 0
        Me.pg3.Visible = False
        '
        'pg4
        '
        Me.pg4.Location = New System.Drawing.Point(210, 62)
        Me.pg4.Name = "pg4"
        Me.pg4.Size = New System.Drawing.Size(539, 368)
        Me.pg4.TabIndex = 0
        Me.pg4.Visible = False
        '
        'pg5
        '
        Me.pg5.Location = New System.Drawing.Point(210, 62)
        Me.pg5.Name = "pg5"
        Me.pg5.Size = New System.Drawing.Size(539, 368)
        Me.pg5.TabIndex = 0
        Me.pg5.Visible = False
        '
        'pg51
        '
        Me.pg51.Location = New System.Drawing.Point(210, 62)
        Me.pg51.Name = "pg51"
        Me.pg51.Size = New System.Drawing.Size(539, 368)
        Me.pg51.TabIndex = 0
        Me.pg51.Visible = False
        '
        'pg52
        '
        Me.pg52.Location = New System.Drawing.Point(210, 62)
        Me.pg52.Name = "pg52"
        Me.pg52.Size = New System.Drawing.Size(539, 368)
        Me.pg52.TabIndex = 0
        Me.pg52.Visible = False
        '
        'pg6
        '
        Me.pg6.Location = New System.Drawing.Point(210, 62)
        Me.pg6.Name = "pg6"
        Me.pg6.Size = New System.Drawing.Size(539, 368)
        Me.pg6.TabIndex = 0
        Me.pg6.Visible = False
        '
        'frmWalletCreateNew
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(756, 476)
        Me.Controls.Add(Me.pg1)
        Me.Controls.Add(Me.pg2)
        Me.Controls.Add(Me.pg3)
        Me.Controls.Add(Me.pg4)
        Me.Controls.Add(Me.pg5)
        Me.Controls.Add(Me.pg51)
        Me.Controls.Add(Me.pg52)
        Me.Controls.Add(Me.pg6)
        Me.Controls.Add(Me.navMain)
        Me.Controls.Add(Me.advMain)
        Me.Controls.Add(Me.ttlMain)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWalletCreateNew"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Create New Wallet"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ttlMain As TitleBar
    Friend WithEvents advMain As AdvancedBar
    Friend WithEvents navMain As NavigationBar
    Friend WithEvents pg1 As Page1
    Friend WithEvents pg2 As Page2
    Friend WithEvents pg3 As Page3
    Friend WithEvents pg4 As Page4
    Friend WithEvents pg5 As Page5
    Friend WithEvents pg51 As Page51
    Friend WithEvents pg52 As Page52
    Friend WithEvents pg6 As Page6
End Class
