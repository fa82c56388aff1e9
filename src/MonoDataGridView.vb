' Works around Mono's DataGridView, which calls CurrencyManager.AddNew as soon as its new row gets the
' current cell: a bound grid that is filled from an empty table shows no rows, and a row typed into the
' new row kills the program. Elsewhere the base runs.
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

    Protected Overrides Sub OnCellBeginEdit(ByVal e As DataGridViewCellCancelEventArgs)
        If Not OnMono OrElse e.RowIndex <> Me.NewRowIndex Then
            MyBase.OnCellBeginEdit(e)
            Return
        End If
        ' Adds a plain row to the bound table, which shows above the new row, and edits that one instead.
        Dim table As DataTable = CType(CType(Me.DataSource, BindingSource).List, DataView).Table
        table.Rows.Add(table.NewRow())
        e.Cancel = True
        Me.CurrentCell = Me.Rows(Me.NewRowIndex - 1).Cells(e.ColumnIndex)
        Me.BeginEdit(True)
    End Sub
End Class
