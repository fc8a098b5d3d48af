''' <summary>
''' Draws a vertical list of progress indicators, one icon and one label per page, inside
''' grpIndicators as the Pages engine raises AddNewPage. On each ChangePage event, the previous
''' page's icon switches to the Done image and the current page's icon to the Arrow image, and both
''' labels turn bold. CompleteProcedure then marks the final current page Done. The controls are
''' reached later only through the IconProgress and LabelProgress stored on each page.
''' </summary>
Public Class AdvancedBar
   Public WithEvents Pages As PagesProcedureEngine

   'indicatori
   Private Sub Pages_AddNewPage(ByRef NewPage As PagesProcedureEngine.PageProcedure) Handles Pages.AddNewPage
      Dim pc As PictureBox = New PictureBox()

      Dim lb As Label = New Label()

      ' Rows are 24 pixels apart by NumPage from y=25, so NumPage 2 gives y=73; the label at x=50
      ' sits beside the 24-pixel icon at x=20.
      pc.Location = New Point(20, 25 + (24 * NewPage.NumPage))
      pc.Size = New Point(24, 24)
      pc.Visible = True


      lb.Location = New Point(50, 25 + (24 * NewPage.NumPage))
      lb.Font = New Font("Verdana", 10)
      lb.Visible = True
      lb.Text = NewPage.ShortDescription
      lb.AutoSize = True
      lb.ForeColor = Color.Black

      grpIndicators.Controls.Add(pc)
      grpIndicators.Controls.Add(lb)

      NewPage.LabelProgress = lb
      NewPage.IconProgress = pc
   End Sub

   Private Sub Pages_ChangePage(PreviousPage As PagesProcedureEngine.PageProcedure) Handles Pages.ChangePage

      ' The first page change has no previous page.
      If Not IsNothing(PreviousPage) Then
         'la precedente passa a verde
         PreviousPage.IconProgress.Image = My.Resources.Done
         PreviousPage.IconProgress.Size = New Point(24, 24)

         PreviousPage.LabelProgress.Font = New Font(PreviousPage.LabelProgress.Font.FontFamily, 10, FontStyle.Bold)


      End If

      Dim CurrentPage As PagesProcedureEngine.PageProcedure = Pages.CurrentDataPage
      'la attuale passa un giallo
      CurrentPage.IconProgress.Image = My.Resources.Arrow
      CurrentPage.IconProgress.Size = New Point(24, 24)

      CurrentPage.LabelProgress.Font = New Font(CurrentPage.LabelProgress.Font.FontFamily, 10, FontStyle.Bold)


   End Sub

   Public Sub CompleteProcedure()
      ' Any exception raised here is swallowed, so the call never throws.
      Try

         Dim CurrentPage As PagesProcedureEngine.PageProcedure = Pages.CurrentDataPage
         CurrentPage.IconProgress.Image = My.Resources.Done
         CurrentPage.IconProgress.Size = New Point(24, 24)

         CurrentPage.LabelProgress.Font = New Font(CurrentPage.LabelProgress.Font.FontFamily, 10, FontStyle.Bold)
         CurrentPage = Nothing


      Catch ex As Exception

      End Try
   End Sub

   Private Sub AdvancedBar_Enter(sender As Object, e As EventArgs) Handles Me.Enter

      ' Sending Tab moves focus on as soon as the bar gets it.
      SendKeys.Send("{TAB}")

   End Sub

   Private Sub AdvancedBar_Load(sender As Object, e As EventArgs) Handles MyBase.Load

      lblTitle.Text = TranslateResource("AdvanceBar.Title", lblTitle.Text)

   End Sub
End Class
