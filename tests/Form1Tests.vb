' Shows Form1 as the program does, against dbo.Angestellten in MeineDatenbank, which each test fills anew.
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly Connection As New NpgsqlConnection("Host=localhost;Database=MeineDatenbank;Username=meinedatenbank;Password=meinedatenbank")
    Private ReadOnly Form As Form1

    ''' <summary>
    ''' The constructor runs before each test. TRUNCATE with RESTART IDENTITY gives the three seeded
    ''' rows Ids 1, 2 and 3. The edit test (Id 1), the insert test (4 and 5) and the delete test
    ''' ("1,3") depend on these values.
    ''' </summary>
    Public Sub New()
        Connection.Open()
        Query("TRUNCATE dbo.Angestellten RESTART IDENTITY")
        For Each person As String() In {({"Anna", "Meier", "111"}), ({"Ben", "Kurz", "222"}), ({"Anna", "Vogt", "333"})}
            Query("INSERT INTO dbo.Angestellten (Vorname, Nachname, Telefonnummer) VALUES (@Vorname, @Nachname, @Telefonnummer)", person)
        Next
        Form = New Form1()
        Form.Show()
        ' Lets the form's load and binding messages run so the grid and text boxes are filled
        ' before any test reads them.
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
        Connection.Dispose()
    End Sub

    Private Function Query(ByVal sql As String, ParamArray values As String()) As Object
        Using command As New NpgsqlCommand(sql, Connection)
            For i As Integer = 0 To values.Length - 1
                command.Parameters.AddWithValue({"@Vorname", "@Nachname", "@Telefonnummer"}(i), values(i))
            Next
            Return command.ExecuteScalar()
        End Using
    End Function

    Private Function Text(ByVal name As String) As String
        Return Form.Controls(name).Text
    End Function

    Private Sub TypeInto(ByVal name As String, ByVal value As String)
        Form.Controls(name).Focus()
        ' Sets Text without keystrokes. The value reaches the data only when the binding writes it
        ' back, which Click's move of focus to the button allows.
        Form.Controls(name).Text = value
    End Sub

    Private Sub Click(ByVal name As String)
        Form.Controls(name).Focus()
        CType(Form.Controls(name), Button).PerformClick()
        ' Runs the messages the click queued before the test asserts.
        Application.DoEvents()
    End Sub

    Private Function Grid() As DataGridView
        Return CType(Form.Controls("DataGridView1"), DataGridView)
    End Function

    Private Function GridNames() As String
        ' Skips the empty new row and joins "Vorname Nachname" from cells 1 and 2. A row with no
        ' last name yields a trailing space, as in "Clara ".
        Return String.Join(",", From row As DataGridViewRow In Grid().Rows Where Not row.IsNewRow Select row.Cells(1).Value & " " & row.Cells(2).Value)
    End Function

    <Fact>
    Public Sub LoadShowsEveryEmployeeAndTheFirstInTheTextBoxes()
        Assert.Equal("Anna Meier,Ben Kurz,Anna Vogt", GridNames())
        Assert.Equal({"Anna", "Meier", "111"}, {Text("txt_Name"), Text("txt_SurName"), Text("txt_Tel")})
    End Sub

    <Fact>
    Public Sub BrowseMovesForwardAndBack()
        Click("btn_Vor")
        Assert.Equal("Kurz", Text("txt_SurName"))
        Click("btn_Vor")
        Assert.Equal("Vogt", Text("txt_SurName"))
        Click("bnt_Back")
        Assert.Equal({"Ben", "Kurz", "222"}, {Text("txt_Name"), Text("txt_SurName"), Text("txt_Tel")})
    End Sub

    <Fact>
    Public Sub SaveWritesATextBoxEdit()
        TypeInto("txt_SurName", "Meyer")
        Click("btn_Save")
        Assert.Equal("Meyer", Query("SELECT Nachname FROM dbo.Angestellten WHERE Id = 1"))
    End Sub

    <Fact>
    Public Sub SaveInsertsTwoEmployeesTypedIntoTheNewRow()
        For Each name As String In {"Clara", "Dora"}
            Grid().Focus()
            ' Each pass edits first-name cell 1 of the new row and then saves. Clara is saved
            ' before Dora is typed, so they get Ids 4 and 5.
            Grid().CurrentCell = Grid().Rows(Grid().NewRowIndex).Cells(1)
            Grid().BeginEdit(True)
            Grid().EditingControl.Text = name
            Click("btn_Save")
        Next
        Assert.Equal("Anna Meier,Ben Kurz,Anna Vogt,Clara ,Dora ", GridNames())
        ' Row index 4 is Dora. Her Id 5 is the value RETURNING wrote back, not her negative
        ' in-memory Id.
        Assert.Equal(5, Grid().Rows(4).Cells(0).Value)
        Assert.Equal("5", Query("SELECT Id FROM dbo.Angestellten WHERE Vorname = @Vorname", "Dora").ToString())
    End Sub

    <Fact>
    Public Sub SaveDeletesARowDeletedInTheGrid()
        ' What the grid's Delete key does with the selected row.
        Form.BindingContext(Grid().DataSource, Grid().DataMember).RemoveAt(1)
        Click("btn_Save")
        Assert.Equal("Anna Meier,Anna Vogt", GridNames())
        ' Index 1 was Ben with Id 2, so only Ids 1 and 3 remain.
        Assert.Equal("1,3", Query("SELECT string_agg(Id::text, ',' ORDER BY Id) FROM dbo.Angestellten"))
    End Sub

    <Fact>
    Public Sub FilterShowsOnlyTheEmployeesWithTheTypedFirstName()
        TypeInto("txt_Filter", "Anna")
        Click("btn_Filter")
        Assert.Equal("Anna Meier,Anna Vogt", GridNames())
        ' The text boxes follow the first filtered row, and the filter box keeps the typed name.
        Assert.Equal({"Meier", "Anna"}, {Text("txt_SurName"), Text("txt_Filter")})
    End Sub
End Class
