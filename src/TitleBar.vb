''' <summary>
''' Wraps two labels as string properties and, whenever the bar gains focus, sends a Tab keystroke
''' so focus moves on to the next control.
''' </summary>
Public Class TitleBar
    Public Property Title As String
        Get
            Return Me.lblApplicationTitle.Text
        End Get
        Set(value As String)
            Me.lblApplicationTitle.Text = value

        End Set
    End Property

    ''' <summary>
    ''' Stores nothing itself; the value lives only in lblStep's text.
    ''' </summary>
    Public Property PageStatus As String
        Get
            Return Me.lblStep.Text
        End Get
        Set(value As String)
            Me.lblStep.Text = value

        End Set
    End Property

    Private Sub TitleBar_Enter(sender As Object, e As EventArgs) Handles Me.Enter
        System.Windows.Forms.SendKeys.Send("{TAB}") 'Passes the focus to the next control in the tab-control's collection
    End Sub

End Class
