''' <summary>
''' Shows the Angestellten rows from a shared DataSet through a BindingSource, filled by the table
''' adapter on load. The buttons move the current row, write edits back, or reload the table
''' filtered by first name. The filter changes the adapter's select command, so later fills use it
''' too.
''' </summary>
Public Class Form1
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.AngestelltenTableAdapter.Fill(Me.MeineDatenbankDataSet.Angestellten)

    End Sub

    Private Sub btn_Save_Click(sender As Object, e As EventArgs) Handles btn_Save.Click
        ' Commits the pending edit of the current row into the DataTable, so Update sees it as
        ' changed.
        Me.AngestelltenBindingSource.EndEdit()
        Me.AngestelltenTableAdapter.Update(Me.MeineDatenbankDataSet)
    End Sub

    Private Sub bnt_Back_Click(sender As Object, e As EventArgs) Handles bnt_Back.Click
        Me.AngestelltenBindingSource.MovePrevious()

    End Sub

    Private Sub btn_Vor_Click(sender As Object, e As EventArgs) Handles btn_Vor.Click
        Me.AngestelltenBindingSource.MoveNext()
    End Sub

    Private Sub btn_Filter_Click(sender As Object, e As EventArgs) Handles btn_Filter.Click
        Dim selVornameStr As String = "SELECT * FROM dbo.Angestellten WHERE VORNAME = @Vorname;"
        ' From here on, Fill through this adapter loads only rows whose Vorname equals the filter
        ' text; the table is filled again at the end.
        Me.AngestelltenTableAdapter.Adapter.SelectCommand.CommandText = selVornameStr
        ' Clearing first keeps repeated filter clicks from adding a second @Vorname parameter.
        Me.AngestelltenTableAdapter.Adapter.SelectCommand.Parameters.Clear()
        Me.AngestelltenTableAdapter.Adapter.SelectCommand.Parameters.AddWithValue("@Vorname", Me.txt_Filter.Text)
        Me.AngestelltenTableAdapter.Fill(Me.MeineDatenbankDataSet.Angestellten)

    End Sub
End Class
