''' <summary>
''' The ordered pages of a wizard procedure and the current one. The bars follow it through its
''' events; only the current page's control is visible.
''' </summary>
Public Class PagesProcedureEngine
    Public Event AddNewPage(ByRef NewPage As PageProcedure)
    Public Event ChangePage(PreviousPage As PageProcedure)

    Private m_lst_Pages As New List(Of PageProcedure)
    ' -1 until the first GoNextPage shows the first page.
    Private m_int_Current As Integer = -1

    Public Class PageProcedure
        ' Numbered from 1 in the order the pages were added.
        Public NumPage As Integer
        Public ShortDescription As String
        Public LabelProgress As Label
        Public IconProgress As PictureBox
        ' No page of the create wizard sets it: Finish turns on only as Close, when Page6 completes.
        Public ProcedureCompletable As Boolean
        Public Page As Control
    End Class

    ''' <summary>
    ''' Nothing until the first GoNextPage.
    ''' </summary>
    Public ReadOnly Property CurrentDataPage As PageProcedure
        Get
            If m_int_Current < 0 Then Return Nothing
            Return m_lst_Pages(m_int_Current)
        End Get
    End Property

    Public ReadOnly Property Count As Integer
        Get
            Return m_lst_Pages.Count
        End Get
    End Property

    Public ReadOnly Property InFirstPage As Boolean
        Get
            Return m_int_Current <= 0
        End Get
    End Property

    Public ReadOnly Property InLastPage As Boolean
        Get
            Return m_int_Current = m_lst_Pages.Count - 1
        End Get
    End Property

    Public Sub AddPage(Page As Control, ShortDescription As String)
        Dim NewPage As New PageProcedure With {.NumPage = m_lst_Pages.Count + 1, .ShortDescription = ShortDescription, .Page = Page}
        m_lst_Pages.Add(NewPage)
        RaiseEvent AddNewPage(NewPage)
    End Sub

    Public Sub GoNextPage()
        sbShowPage(m_int_Current + 1)
    End Sub

    Public Sub GoPreviousPage()
        sbShowPage(m_int_Current - 1)
    End Sub

    Private Sub sbShowPage(intPage As Integer)
        Dim PreviousPage As PageProcedure = CurrentDataPage
        If Not IsNothing(PreviousPage) Then PreviousPage.Page.Visible = False
        m_int_Current = intPage
        ' A page's Load runs the first time it is shown here.
        m_lst_Pages(m_int_Current).Page.Visible = True
        RaiseEvent ChangePage(PreviousPage)
    End Sub
End Class
