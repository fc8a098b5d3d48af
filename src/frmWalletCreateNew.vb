''' <summary>
''' Create-wallet wizard: the title bar, the list of steps, the navigation bar and the pages, one
''' page shown at a time. Entering Page6 creates the wallet; Close ends with OK, Cancel or a failed
''' creation with Cancel.
''' </summary>
Public Class frmWalletCreateNew
    Public Event CompleteLoad()
    ''' <summary>
    ''' The same page list is given to the step list and to the navigation bar in Load, so both
    ''' follow the page that is current.
    ''' </summary>
    Private m_cls_Pages As New PagesProcedureEngine

    Public ReadOnly Property DataWalletCreated As AreaEngines.WalletEngine
        Get
            Return pg6.DataWalletCreated
        End Get
    End Property

    ''' <summary>
    ''' Disposes the wizard and its pages; DataWalletCreated must be read before.
    ''' </summary>
    Public Sub PrepareToDestroy()
        Me.Dispose()
    End Sub

    Private Sub TranslateForm()
        ' Any failure leaves the designer texts.
        Try
            Me.Text = TranslateResource("WalletCreateNew.Title", Me.Text)
            ttlMain.Title = TranslateResource("WalletCreateNew.Title", ttlMain.Title)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmWalletCreateNew_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TranslateForm()

        advMain.Pages = m_cls_Pages
        navMain.Pages = m_cls_Pages

        ' When the information page is off in the settings, only seven pages are added, so Count
        ' and the step numbers shown by sbShowStep are one lower.
        If Not Settings.Data.DontShowCreateWalletInformation Then m_cls_Pages.AddPage(pg1, TranslateResource("WalletCreateNew.Step1", "Information"))
        m_cls_Pages.AddPage(pg2, TranslateResource("WalletCreateNew.Step2", "Name"))
        m_cls_Pages.AddPage(pg3, TranslateResource("WalletCreateNew.Step3", "Private KEY"))
        m_cls_Pages.AddPage(pg4, TranslateResource("WalletCreateNew.Step4", "Dispose KEY"))
        m_cls_Pages.AddPage(pg5, TranslateResource("WalletCreateNew.Step5", "Admin KEY"))
        m_cls_Pages.AddPage(pg51, TranslateResource("WalletCreateNew.Step51", "Recovery"))
        m_cls_Pages.AddPage(pg52, TranslateResource("WalletCreateNew.Step52", "Recharge"))
        m_cls_Pages.AddPage(pg6, TranslateResource("WalletCreateNew.Step6", "Creation"))

        ' Called once after all pages are added, so the wizard opens on the first page that was
        ' added: Information, or Name when that page is skipped.
        m_cls_Pages.GoNextPage()
        sbShowStep()

        RaiseEvent CompleteLoad()
    End Sub

    Private Sub sbShowStep()
        ' Builds the title bar text from the current page's number and the page count, for example
        ' "Step 2/8".
        ttlMain.PageStatus = TranslateResource("WalletCreateNew.Step", "Step") & " " & m_cls_Pages.CurrentDataPage.NumPage & "/" & m_cls_Pages.Count
    End Sub

    Private Sub navMain_ChangePage() Handles navMain.ChangePage
        sbShowStep()

        ' The wallet data is built here, when the navigation reaches pg6, from the values typed on
        ' the earlier pages. It is built at that moment rather than while each page is filled in.
        If m_cls_Pages.CurrentDataPage.Page Is pg6 Then
            ' Once creation starts there is no way back.
            navMain.btnPrevious.Enabled = False
            pg6.Data = New AreaEngines.WalletEngine.WalletNewCreate With {
                .Name = pg2.WalletName, .Note = pg2.Annotation,
                .AccessKey = pg3.AccessKey, .DisposeKey = pg4.DisposeKey, .AdminKey = pg5.AdminKey,
                .QuestionRecovery = pg51.Question, .AnswerRecovery = pg51.Answer,
                .RechargeCode = pg52.Recharge, .UnlockCode = pg52.UnlockCode}
            pg6.StartOperation()
        End If
    End Sub

    ''' <summary>
    ''' Checks the current page before Next; a failure shows its message and keeps the page.
    ''' </summary>
    Private Sub navMain_ValidateData(FromFinish As Boolean, ByRef Cancel As Boolean) Handles navMain.ValidateData
        ' Sets Cancel only for the current page. A page not listed here, such as pg6, always
        ' passes.
        Dim objPage As Control = m_cls_Pages.CurrentDataPage.Page

        If objPage Is pg1 Then
            ' The choice is saved at once, so it holds at the next wizard even if this one is
            ' cancelled.
            If pg1.DontShowAgain Then
                Settings.Data.DontShowCreateWalletInformation = True
                Settings.Save()
            End If
        ElseIf objPage Is pg2 Then
            If pg2.NameEmpty Then Cancel = fnRefuse("WalletCreateNew.NameEmpty", "Insert the name of the wallet")
        ElseIf objPage Is pg3 Then
            ' A key taken from a file counts as confirmed even if the two typed keys differ. The
            ' complexity check still applies to it.
            Cancel = fnKeyRefused(pg3.PasswordEmpty, pg3.KeyIntoFile OrElse pg3.PasswordSame, pg3.IsComplexPassword)
        ElseIf objPage Is pg4 Then
            Cancel = fnKeyRefused(pg4.PasswordEmpty, pg4.KeyIntoFile OrElse pg4.PasswordSame, pg4.IsComplexPassword)
        ElseIf objPage Is pg5 Then
            Cancel = fnKeyRefused(pg5.PasswordEmpty, pg5.KeyIntoFile OrElse pg5.PasswordSame, pg5.IsComplexPassword)
        ElseIf objPage Is pg51 Then
            ' Refused only when exactly one of the two is empty. Both given or both empty passes.
            If pg51.QuestionEmpty <> pg51.AnswerEmpty Then Cancel = fnRefuse("WalletCreateNew.RecoveryIncomplete", "Insert both the question and the answer, or neither")
        ElseIf objPage Is pg52 Then
            ' A recharge code without an unlock code is refused. An unlock code alone passes.
            If Not pg52.RechargeEmpty AndAlso pg52.UnlockEmpty Then Cancel = fnRefuse("WalletCreateNew.UnlockCodeEmpty", "Insert the unlock code of the recharge")
        End If
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order and only the first failure is shown. For example, an empty key
    ''' reports only "Insert the key". Returns False when all three checks pass.
    ''' </summary>
    Private Function fnKeyRefused(blnEmpty As Boolean, blnSame As Boolean, blnComplex As Boolean) As Boolean
        If blnEmpty Then Return fnRefuse("WalletCreateNew.PasswordEmpty", "Insert the key")
        If Not blnSame Then Return fnRefuse("WalletCreateNew.PasswordNotSame", "The key are different")
        If Not blnComplex Then Return fnRefuse("WalletCreateNew.PasswordIsNotComplex", "The key is not respect complexity criteria (8 char/uppercase/lowercase/number/special char)")
        Return False
    End Function

    ''' <summary>
    ''' Shows the error message and returns True, the value of Cancel that keeps the page.
    ''' </summary>
    Private Function fnRefuse(strKey As String, strDefault As String) As Boolean
        MessageBox.Show(TranslateResource(strKey, strDefault), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Return True
    End Function

    ''' <summary>
    ''' Raised by pg6 when the creation finishes. Both bars are told, but the form stays open until
    ''' navMain raises CloseProcedure.
    ''' </summary>
    Private Sub pg6_CompleteProcedure() Handles pg6.CompleteProcedure
        navMain.ChangeInClose()
        advMain.CompleteProcedure()
    End Sub

    Private Sub navMain_CloseProcedure() Handles navMain.CloseProcedure
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shared by the navigation bar's Cancel and by pg6's CloseWizard, so both give the caller
    ''' Cancel.
    ''' </summary>
    Private Sub navMain_CancelProcedure() Handles navMain.CancelProcedure, pg6.CloseWizard
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
