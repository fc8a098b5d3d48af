' Dialog for choosing a folder, typed or picked with a folder browser, that runs in one of two
' modes set through ReturnPathMode. In return-path mode the chosen folder is handed back in the
' public Path field; otherwise it replaces DataPath directly. The text box starts with DataPath,
' and OK refuses that unchanged value.
Imports System.Windows.Forms
Public Class frmChangePath
    Private m_bln_ReturnPathMode As Boolean
    ''' <summary>
    ''' Written only on OK in return-path mode with non-empty text; otherwise it keeps its previous
    ''' value.
    ''' </summary>
    Public Path As String

    ''' <summary>
    ''' Set this before the form loads, because Load picks captions by this mode and OK uses it to
    ''' route the result.
    ''' </summary>
    Public Property ReturnPathMode As Boolean
        Get
            Return m_bln_ReturnPathMode
        End Get
        Set(value As Boolean)
            m_bln_ReturnPathMode = value
        End Set
    End Property
    Private Sub TranslateForm()
        Try
            If m_bln_ReturnPathMode = True Then
                Me.Text = TranslateResource("Backup.Title", Me.Text)
                lblForcePathData.Text = TranslateResource("ChangeDataDirectory.UseThisDataPath", lblForcePathData.Text)
            Else
                Me.Text = TranslateResource("ChangeDataDirectory.Caption", Me.Text)
                lblForcePathData.Text = TranslateResource("ChangeDataDirectory.UseThisDataPath", lblForcePathData.Text)
            End If
            OK_Button.Text = TranslateResource("ChangeDataDirectory.OK", OK_Button.Text)
            Cancel_Button.Text = TranslateResource("ChangeDataDirectory.Cancel", Cancel_Button.Text)

        Catch ex As Exception

        End Try

    End Sub
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' A result of 0 means the text equals DataPath, so pressing OK on the preloaded value
        ' shows an error and leaves the dialog open.
        If DataPath.CompareTo(txtForceDataPath.Text) = 0 Then
            MessageBox.Show(TranslateResource("ChangeDataDirectory.SameDirectoryError", "Indicate a different folder"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Empty text still closes with OK but leaves both Path and DataPath untouched.
        If txtForceDataPath.Text.Length <> 0 Then
            If m_bln_ReturnPathMode = True Then
                Path = txtForceDataPath.Text
            Else
                DataPath = txtForceDataPath.Text
            End If
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmChangePath_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TranslateForm()
        ' Both modes start from DataPath, which is why OK needs the same-folder check.
        txtForceDataPath.Text = DataPath
    End Sub

    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
        Dim objDlgFolder = New FolderBrowserDialog()
        objDlgFolder.RootFolder = Environment.SpecialFolder.Desktop
        objDlgFolder.SelectedPath = "C:\"
        If m_bln_ReturnPathMode = True Then
            objDlgFolder.Description = TranslateResource("Backup.SelectDataPath", "Select a backup Path")
        Else
            objDlgFolder.Description = TranslateResource("Browse.SelectForcePath", "Select Force Data Path")
        End If
        ' Cancelling the browser keeps whatever is already in the text box.
        If objDlgFolder.ShowDialog() = DialogResult.OK Then txtForceDataPath.Text = objDlgFolder.SelectedPath
        objDlgFolder.Dispose()

    End Sub
End Class
