''' <summary>
''' Drives a multi-page procedure from four buttons, moving the PagesProcedureEngine and raising
''' events so the host form can validate, complete, close or cancel. Next and Finish first raise
''' ValidateData, and the host can stop the step by setting Cancel. Each page change the engine
''' reports recomputes which buttons are enabled. Once ChangeInClose has run, Finish closes the
''' procedure instead of completing it.
''' </summary>
Public Class NavigationBar

    Public Event CancelProcedure()
    Public Event CompleteProcedure()
    Public Event ChangePage()
    ''' <summary>
    ''' FromFinish is True when Finish raised the event and False when Next did; a handler sets
    ''' Cancel to True to stop that step.
    ''' </summary>
    Public Event ValidateData(FromFinish As Boolean, ByRef Cancel As Boolean)
    Public Event CloseProcedure()

    Public WithEvents Pages As LorvoZa.PagesProcedureEngine
    Dim m_bln_CloseMode As Boolean ' Indica se il procedimento deve chiudersi una volta completato

    Private Sub TranslateForm()
        Try

            ' The current designer text is passed as the fallback, and any exception leaves the
            ' labels not yet set unchanged.
            btnCancel.Text = TranslateResource("NavigationBar.Cancel2", btnCancel.Text)
            btnPrevious.Text = TranslateResource("NavigationBar.Previous", btnPrevious.Text)
            btnNext.Text = TranslateResource("NavigationBar.Next", btnNext.Text)
            btnFinish.Text = TranslateResource("NavigationBar.Finish", btnFinish.Text)
        Catch ex As Exception
        End Try
    End Sub

    Public Sub BlockNextButton()
        btnNext.Enabled = False
        btnFinish.Enabled = False
    End Sub

    ''' <summary>
    ''' Recomputes the state from the current page, so Next stays off on the last page.
    ''' </summary>
    Public Sub RestartNextButton()
        sbRefreshButton()
    End Sub

    Public Sub SetFinishFocus()
        btnFinish.Focus()
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click

        Dim bln_Cancel As Boolean = False

        RaiseEvent ValidateData(False, bln_Cancel)
        If bln_Cancel Then Exit Sub
        Pages.GoNextPage()
        ' Raised only after the move, so handlers see the new page.
        RaiseEvent ChangePage()

    End Sub

    Private Sub btnPrevious_Click(sender As Object, e As EventArgs) Handles btnPrevious.Click

        Pages.GoPreviousPage()
        RaiseEvent ChangePage()

    End Sub

    Private Sub btnFinish_Click(sender As Object, e As EventArgs) Handles btnFinish.Click

        Dim bln_Cancel As Boolean = False

        ' Close mode skips validation entirely.
        If m_bln_CloseMode Then
            RaiseEvent CloseProcedure()
            Exit Sub
        End If

        RaiseEvent ValidateData(True, bln_Cancel)
        If bln_Cancel Then Exit Sub

        ' Cancel stays enabled, while repeated completion is blocked.
        btnFinish.Enabled = False
        btnPrevious.Enabled = False
        btnNext.Enabled = False

        RaiseEvent CompleteProcedure()

    End Sub

    Private Sub sbRefreshButton()

        ' Pages must be assigned before this runs, because all three lines read its state.
        btnPrevious.Enabled = Not Pages.InFirstPage
        btnNext.Enabled = Not Pages.InLastPage
        btnFinish.Enabled = Pages.CurrentDataPage.ProcedureCompletable

    End Sub

    Public Sub ChangeInClose()

        btnFinish.Text = TranslateResource("NavigationBar.Close", "&Close")
        btnFinish.Enabled = True
        m_bln_CloseMode = True

    End Sub

    Private Sub Pages_ChangePage(PreviousPage As PagesProcedureEngine.PageProcedure) Handles Pages.ChangePage

        sbRefreshButton()

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click

        RaiseEvent CancelProcedure()

    End Sub

    Private Sub NavigationBar_Enter(sender As System.Object, e As System.EventArgs) Handles MyBase.Enter

    End Sub

    Private Sub NavigationBar_Load(sender As Object, e As EventArgs) Handles Me.Load

        TranslateForm()

    End Sub

End Class
