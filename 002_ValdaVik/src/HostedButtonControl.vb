''' <summary>
''' Binds a Button to a C1FlexGrid cell. It keeps the grid's Row and Column objects for the given
''' indices, rather than the indices themselves, and adds the button to the grid's child controls.
''' Any exception from that add is ignored. DetachFromFlex removes the button from the grid and
''' clears the reference.
''' </summary>
Public Class HostedButtonControl
    Friend m_flex As C1.Win.C1FlexGrid.C1FlexGrid
    Friend m_button As Button
    Friend m_row As C1.Win.C1FlexGrid.Row
    Friend m_col As C1.Win.C1FlexGrid.Column

    Friend Sub New(ByVal flex As C1.Win.C1FlexGrid.C1FlexGrid, _
                   ByVal button As Button, _
                   ByVal row As Integer, ByVal col As Integer)
        m_flex = flex
        m_button = button
        m_row = flex.Rows(row)
        m_col = flex.Cols(col)

        Try
            m_flex.Controls.Add(button)
        Catch ex As Exception
            '----do nothing
        End Try
    End Sub

    Friend Sub DetachFromFlex()
        m_flex.Controls.Remove(m_button)
        m_button = Nothing
    End Sub

End Class
