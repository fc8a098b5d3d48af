<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRequestKEY
    Inherits System.Windows.Forms.Form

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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRequestKEY))
        Me.chkShowPassword = New System.Windows.Forms.CheckBox()
        Me.lblSearch = New System.Windows.Forms.Label()
        Me.btnFileDisposeKey = New System.Windows.Forms.Button()
        Me.lblExplanation1 = New System.Windows.Forms.Label()
        Me.lblDisposeKEY = New System.Windows.Forms.Label()
        Me.txtDisposeKEY = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.ofdMain = New System.Windows.Forms.OpenFileDialog()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkShowPassword
        '
        Me.chkShowPassword.AutoSize = True
        Me.chkShowPassword.Location = New System.Drawing.Point(14, 124)
        Me.chkShowPassword.Name = "chkShowPassword"
        Me.chkShowPassword.Size = New System.Drawing.Size(126, 17)
        Me.chkShowPassword.TabIndex = 52
        Me.chkShowPassword.Text = "Show a password"
        Me.chkShowPassword.UseVisualStyleBackColor = True
        '
        'lblSearch
        '
        Me.lblSearch.Image = My.Resources.Resources.Key25
        Me.lblSearch.Location = New System.Drawing.Point(10, 18)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(45, 32)
        Me.lblSearch.TabIndex = 56
        '
        'btnFileDisposeKey
        '
        Me.btnFileDisposeKey.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFileDisposeKey.Location = New System.Drawing.Point(479, 54)
        Me.btnFileDisposeKey.Name = "btnFileDisposeKey"
        Me.btnFileDisposeKey.Size = New System.Drawing.Size(36, 22)
        Me.btnFileDisposeKey.TabIndex = 51
        Me.btnFileDisposeKey.Text = "..."
        Me.btnFileDisposeKey.UseVisualStyleBackColor = True
        '
        'lblExplanation1
        '
        Me.lblExplanation1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExplanation1.ForeColor = System.Drawing.Color.CadetBlue
        Me.lblExplanation1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblExplanation1.Location = New System.Drawing.Point(62, 35)
        Me.lblExplanation1.Name = "lblExplanation1"
        Me.lblExplanation1.Size = New System.Drawing.Size(472, 20)
        Me.lblExplanation1.TabIndex = 55
        Me.lblExplanation1.Text = "Insert below a KEY used to dispose an operation of a Wallet"
        '
        'lblDisposeKEY
        '
        Me.lblDisposeKEY.AutoSize = True
        Me.lblDisposeKEY.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisposeKEY.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDisposeKEY.Location = New System.Drawing.Point(62, 15)
        Me.lblDisposeKEY.Name = "lblDisposeKEY"
        Me.lblDisposeKEY.Size = New System.Drawing.Size(86, 13)
        Me.lblDisposeKEY.TabIndex = 54
        Me.lblDisposeKEY.Text = "Dispose KEY"
        '
        'txtDisposeKEY
        '
        Me.txtDisposeKEY.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDisposeKEY.Location = New System.Drawing.Point(14, 56)
        Me.txtDisposeKEY.Multiline = False
        Me.txtDisposeKEY.Name = "txtDisposeKEY"
        Me.txtDisposeKEY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtDisposeKEY.Size = New System.Drawing.Size(457, 62)
        Me.txtDisposeKEY.TabIndex = 50
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(273, 149)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(198, 29)
        Me.TableLayoutPanel1.TabIndex = 53
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(4, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(91, 23)
        Me.OK_Button.TabIndex = 6
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(103, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(91, 23)
        Me.Cancel_Button.TabIndex = 7
        Me.Cancel_Button.Text = "&Cancel"
        '
        'ofdMain
        '
        Me.ofdMain.FileName = "*.*"
        '
        'frmRequestKEY
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(529, 190)
        Me.Controls.Add(Me.chkShowPassword)
        Me.Controls.Add(Me.lblSearch)
        Me.Controls.Add(Me.btnFileDisposeKey)
        Me.Controls.Add(Me.lblExplanation1)
        Me.Controls.Add(Me.lblDisposeKEY)
        Me.Controls.Add(Me.txtDisposeKEY)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRequestKEY"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Request KEY"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkShowPassword As System.Windows.Forms.CheckBox
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    Friend WithEvents btnFileDisposeKey As System.Windows.Forms.Button
    Friend WithEvents lblExplanation1 As System.Windows.Forms.Label
    Friend WithEvents lblDisposeKEY As System.Windows.Forms.Label
    Friend WithEvents txtDisposeKEY As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents ofdMain As System.Windows.Forms.OpenFileDialog
End Class
