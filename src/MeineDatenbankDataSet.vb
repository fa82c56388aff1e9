Partial Public Class MeineDatenbankDataSet
    Inherits DataSet

    ''' <summary>
    ''' Holds every employee row. The constructor creates this table, defines its columns and adds
    ''' it to the data set, so the table exists before any fill.
    ''' </summary>
    Public ReadOnly Property Angestellten As DataTable

    Public Sub New()
        Me.Angestellten = New DataTable("Angestellten")
        Dim id As DataColumn = Me.Angestellten.Columns.Add("Id", GetType(Integer))
        ' New rows created in memory get Ids -1, -2, -3 and so on. These count down so they cannot
        ' collide with rows already loaded. Each one stays only until its insert returns the
        ' stored Id.
        id.AutoIncrement = True
        id.AutoIncrementSeed = -1
        id.AutoIncrementStep = -1
        Me.Angestellten.Columns.Add("Vorname", GetType(String))
        Me.Angestellten.Columns.Add("Nachname", GetType(String))
        Me.Angestellten.Columns.Add("Telefonnummer", GetType(String))
        ' Rows are matched by Id. A duplicate Id raises an error, and a refill merges rows by key.
        Me.Angestellten.PrimaryKey = New DataColumn() {id}
        Me.Tables.Add(Me.Angestellten)
    End Sub
End Class

Namespace MeineDatenbankDataSetTableAdapters
    Partial Public Class AngestelltenTableAdapter
        Inherits System.ComponentModel.Component

        ''' <summary>
        ''' When False, Fill merges the fetched rows into the existing ones by primary key. Rows
        ''' deleted in the database then stay in the table.
        ''' </summary>
        Public Property ClearBeforeFill As Boolean = True

        Friend ReadOnly Property Adapter As New NpgsqlDataAdapter()

        Public Sub New()
            ' All four commands share this one connection. The adapter opens and closes it around
            ' each Fill and Update when it is closed.
            Dim connection As New NpgsqlConnection(Global.WindowsApplication4.My.MySettings.Default.MeineDatenbankConnectionString)
            Me.Adapter.SelectCommand = New NpgsqlCommand("SELECT Id, Vorname, Nachname, Telefonnummer FROM dbo.Angestellten ORDER BY Id", connection)
            Me.Adapter.InsertCommand = New NpgsqlCommand("INSERT INTO dbo.Angestellten (Vorname, Nachname, Telefonnummer) VALUES (@Vorname, @Nachname, @Telefonnummer) RETURNING Id", connection)
            ' Copies the Id that RETURNING yields into the inserted row. This replaces its
            ' negative in-memory Id, so the third seeded row is followed by 4, then 5.
            Me.Adapter.InsertCommand.UpdatedRowSource = UpdateRowSource.FirstReturnedRecord
            Me.Adapter.UpdateCommand = New NpgsqlCommand("UPDATE dbo.Angestellten SET Vorname = @Vorname, Nachname = @Nachname, Telefonnummer = @Telefonnummer WHERE Id = @Original_Id", connection)
            Me.Adapter.DeleteCommand = New NpgsqlCommand("DELETE FROM dbo.Angestellten WHERE Id = @Original_Id", connection)
            For Each command As NpgsqlCommand In {Me.Adapter.InsertCommand, Me.Adapter.UpdateCommand}
                ' A size of 0 plus the source column means each value is read from the row's
                ' current version of that column.
                command.Parameters.Add("@Vorname", NpgsqlDbType.Varchar, 0, "Vorname")
                command.Parameters.Add("@Nachname", NpgsqlDbType.Varchar, 0, "Nachname")
                command.Parameters.Add("@Telefonnummer", NpgsqlDbType.Varchar, 0, "Telefonnummer")
            Next
            For Each command As NpgsqlCommand In {Me.Adapter.UpdateCommand, Me.Adapter.DeleteCommand}
                ' Uses the Id the row was loaded with. A deleted row has only an Original version,
                ' so DELETE needs this.
                command.Parameters.Add("@Original_Id", NpgsqlDbType.Integer, 0, "Id").SourceVersion = DataRowVersion.Original
            Next
        End Sub

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            If Me.ClearBeforeFill Then
                dataTable.Clear()
            End If
            ' Returns the number of rows added or refreshed.
            Return Me.Adapter.Fill(dataTable)
        End Function

        Public Function Update(ByVal dataSet As MeineDatenbankDataSet) As Integer
            ' Sends every added, changed and deleted row of Angestellten as INSERT, UPDATE or
            ' DELETE, and returns the number of rows affected.
            Return Me.Adapter.Update(dataSet.Angestellten)
        End Function
    End Class
End Namespace
