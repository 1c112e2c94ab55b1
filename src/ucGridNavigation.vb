''' <summary>
''' First / previous / next / last buttons that move the active row of MyGrid. The hosting form
''' sets MyGrid after each bind; with no grid (or no rows) the buttons do nothing.
''' </summary>
Public Class ucGridNavigation

    Private m_grid As Infragistics.Win.UltraWinGrid.UltraGrid

    Public Property MyGrid() As Infragistics.Win.UltraWinGrid.UltraGrid
        Get
            Return m_grid
        End Get
        Set(ByVal value As Infragistics.Win.UltraWinGrid.UltraGrid)
            m_grid = value
        End Set
    End Property

    ''' <summary>
    ''' Makes the first row from intIndex on, stepping by intStep, that is not hidden the active
    ''' row (hidden rows are ones a view took out, e.g. deleted calls). Past either end nothing
    ''' changes.
    ''' </summary>
    Private Sub MoveTo(ByVal intIndex As Integer, ByVal intStep As Integer)
        If m_grid Is Nothing Then Exit Sub

        Do While intIndex >= 0 AndAlso intIndex < m_grid.Rows.Count
            If Not m_grid.Rows(intIndex).Hidden Then
                m_grid.ActiveRow = m_grid.Rows(intIndex)
                Exit Sub
            End If
            intIndex += intStep
        Loop
    End Sub

    ''' <summary>
    ''' Index of the active row, or -1 when there is none.
    ''' </summary>
    Private Function ActiveIndex() As Integer
        If m_grid Is Nothing OrElse m_grid.ActiveRow Is Nothing Then Return -1
        Return m_grid.ActiveRow.Index
    End Function

    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        MoveTo(0, 1)
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        ' With no active row Previous starts at the first row.
        If ActiveIndex() < 0 Then
            MoveTo(0, 1)
        Else
            MoveTo(ActiveIndex() - 1, -1)
        End If
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        MoveTo(ActiveIndex() + 1, 1)
    End Sub

    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        If m_grid Is Nothing Then Exit Sub
        MoveTo(m_grid.Rows.Count - 1, -1)
    End Sub

End Class
