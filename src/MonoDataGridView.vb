' Works around Mono's DataGridView, which calls CurrencyManager.AddNew as soon as its new row gets the
' current cell: a bound grid that is filled from an empty table shows no rows. Elsewhere the base runs.
Public Class MonoDataGridView
    Inherits DataGridView

    Private Shared ReadOnly OnMono As Boolean = Type.GetType("Mono.Runtime") IsNot Nothing

    Protected Overrides Sub OnUserAddedRow(ByVal e As DataGridViewRowEventArgs)
        If Not OnMono Then
            MyBase.OnUserAddedRow(e)
        ElseIf Me.CurrentCell IsNot Nothing AndAlso Me.CurrentCell.RowIndex <> Me.NewRowIndex Then
            Me.CurrentCell = Me.Rows(Me.NewRowIndex).Cells(Me.CurrentCell.ColumnIndex)
        End If
    End Sub
End Class
