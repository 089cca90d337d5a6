' One test a job of the form, driven as a user drives it: type into the boxes, fill the grid's
' cells, press the buttons, and read the grid, the buttons and the written file.
Public Class FormTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each Fact, so every test starts with its own fresh form, and
    ''' Dispose releases it afterwards.
    ''' </summary>
    Private ReadOnly Form As New Calculation_of_Distillation_Column()

    Public Sub New()
        ' The form is shown because PerformClick raises Click only on a button that is visible and
        ' enabled; on a disabled button the click silently does nothing.
        Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
    End Sub

    Private Sub EnterData()
        Form.TextBox_NumberOfComponents.Text = "2"
        Form.TextBox_Production.Text = "1000"
        ' Enter Data is enabled only while both boxes hold text, as EnterDataNumbersTheRows
        ' checks.
        Form.Button_Enter.PerformClick()
    End Sub

    Private Sub EnterAndCalculate()
        EnterData()
        ' The grid columns are 0 for the row number, 1 for molecular mass and 2 for molar percent,
        ' matching the printed header. Values are typed as strings, as a cell edit would leave
        ' them.
        Form.DataGridView1.Rows(0).Cells(1).Value = "18"
        Form.DataGridView1.Rows(0).Cells(2).Value = "50"
        Form.DataGridView1.Rows(1).Cells(1).Value = "46"
        Form.DataGridView1.Rows(1).Cells(2).Value = "50"
        Form.Button_Calculate.PerformClick()
    End Sub

    ''' <summary>
    ''' This returns the raw cell Value, so row numbers are compared as strings and computed results
    ''' go through CDbl.
    ''' </summary>
    Private Function Cell(ByVal Row As Integer, ByVal Column As Integer) As Object
        Return Form.DataGridView1.Rows(Row).Cells(Column).Value
    End Function

    Private Sub AssertStartingState()
        Assert.Equal(0, Form.DataGridView1.Rows.Count)
        Assert.True(Form.TextBox_NumberOfComponents.Enabled)
        Assert.False(Form.Button_Calculate.Enabled)
        Assert.False(Form.Button_DelLastRow.Enabled)
        Assert.False(Form.Button_DeleteAll.Enabled)
        Assert.True(Form.Button_AddRow.Enabled)
        Assert.False(Form.Button_Print.Enabled)
    End Sub

    <Fact>
    Public Sub OpenWindow()
        AssertStartingState()
        ' Both boxes start empty, so Enter Data starts disabled.
        Assert.False(Form.Button_Enter.Enabled)
    End Sub

    <Fact>
    Public Sub EnterDataNumbersTheRows()
        Form.TextBox_Production.Text = "1000"
        Form.TextBox_NumberOfComponents.Text = "2"
        Assert.True(Form.Button_Enter.Enabled)
        Form.TextBox_NumberOfComponents.Text = ""
        Assert.False(Form.Button_Enter.Enabled)
        Form.TextBox_NumberOfComponents.Text = "2"
        Form.TextBox_Production.Text = ""
        Assert.False(Form.Button_Enter.Enabled)

        ' EnterData refills both boxes, which were left with one of them empty just above.
        EnterData()

        Assert.Equal(2, Form.DataGridView1.Rows.Count)
        Assert.Equal("1", Cell(0, 0))
        Assert.Equal("2", Cell(1, 0))
        Assert.False(Form.TextBox_NumberOfComponents.Enabled)
        Assert.False(Form.Button_Enter.Enabled)
        Assert.True(Form.Button_Calculate.Enabled)
        Assert.False(Form.Button_Print.Enabled)

        ' A new feed does not enter the grid twice, and Calculate waits while the feed is empty.
        Form.TextBox_Production.Text = ""
        Assert.False(Form.Button_Calculate.Enabled)
        Form.TextBox_Production.Text = "2000"
        Assert.False(Form.Button_Enter.Enabled)
        Assert.True(Form.Button_Calculate.Enabled)
    End Sub

    <Fact>
    Public Sub AddRowContinuesTheNumbering()
        EnterData()
        Form.Button_AddRow.PerformClick()

        Assert.Equal(3, Form.DataGridView1.Rows.Count)
        Assert.Equal("3", Cell(2, 0))
    End Sub

    <Fact>
    Public Sub DeleteLastRowUntilEmptyRestoresStart()
        EnterData()
        Form.Button_DelLastRow.PerformClick()
        Assert.Equal(1, Form.DataGridView1.Rows.Count)
        Assert.Equal("1", Cell(0, 0))
        Assert.True(Form.Button_Calculate.Enabled)

        Form.Button_DelLastRow.PerformClick()
        AssertStartingState()
        ' Emptying the grid unlocks the count box, and Enter Data comes back on because "2" and
        ' "1000" are still typed.
        Assert.True(Form.Button_Enter.Enabled)

        ' Rows added with no count typed leave Enter Data off once they are deleted.
        Form.TextBox_NumberOfComponents.Text = ""
        ' On an empty grid this adds a single row, which the next click removes.
        Form.Button_AddRow.PerformClick()
        Form.Button_DelLastRow.PerformClick()
        Assert.False(Form.Button_Enter.Enabled)
    End Sub

    <Fact>
    Public Sub ClearAllEmptiesTheGrid()
        EnterAndCalculate()
        Form.Button_DeleteAll.PerformClick()

        AssertStartingState()
        Assert.True(Form.Button_Enter.Enabled)

        Form.TextBox_NumberOfComponents.Text = ""
        Form.Button_AddRow.PerformClick()
        Form.Button_DeleteAll.PerformClick()
        Assert.False(Form.Button_Enter.Enabled)
    End Sub

    <Fact>
    Public Sub CalculateFillsRowsAndOneSumRow()
        EnterAndCalculate()
        ' Clicking Calculate a second time must still leave exactly one SUM row, which gives three
        ' rows in all.
        Form.Button_Calculate.PerformClick()

        Assert.Equal(3, Form.DataGridView1.Rows.Count)
        ' Take row 1: 18 × 50 = 900, and 900 / 3200 (the column sum) = 28.125 %. That share of the
        ' 1000 feed is 281.25 kg/h, and 281.25 / 18 gives 15.625 kmol/h.
        Assert.Equal({900.0, 28.125, 281.25, 15.625}, {CDbl(Cell(0, 3)), CDbl(Cell(0, 4)), CDbl(Cell(0, 5)), CDbl(Cell(0, 6))})
        Assert.Equal({2300.0, 71.875, 718.75, 15.625}, {CDbl(Cell(1, 3)), CDbl(Cell(1, 4)), CDbl(Cell(1, 5)), CDbl(Cell(1, 6))})
        Assert.Equal("SUM :", Cell(2, 0))
        Assert.Equal({100.0, 3200.0, 100.0, 1000.0, 31.25}, {CDbl(Cell(2, 2)), CDbl(Cell(2, 3)), CDbl(Cell(2, 4)), CDbl(Cell(2, 5)), CDbl(Cell(2, 6))})
        ' Add Row stays off while a SUM row ends the grid.
        Assert.False(Form.Button_AddRow.Enabled)

        ' Deleting the SUM row lets rows be added again, numbered after the components, and
        ' leaves nothing to print until the next Calculate.
        Form.Button_DelLastRow.PerformClick()
        Assert.False(Form.Button_Print.Enabled)
        Form.Button_AddRow.PerformClick()
        Assert.Equal("3", Cell(2, 0))
    End Sub

    <Fact>
    Public Sub PrintResultsAppendsTheTable()
        ' A unique temp file keeps runs from sharing output, and the first write finds no file.
        Dim Path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
        EnterAndCalculate()
        Form.TextBox_Path.Text = Path
        Try
            Form.Button_Print.PerformClick()
            ' The second click must append the same table after the first, not overwrite it.
            Form.Button_Print.PerformClick()
            Dim Text As String = File.ReadAllText(Path)
            ' Each value has four decimals and is followed by a tab, including the last one. The
            ' SUM row leaves the molecular-mass cell empty, so it has two tabs in a row.
            Dim Table As String = "#    MolecMass Molar,% AvM_Mass   Mass,%   Kg/h        KMol/h" & vbNewLine & vbNewLine &
                "1.0000" & vbTab & "18.0000" & vbTab & "50.0000" & vbTab & "900.0000" & vbTab & "28.1250" & vbTab & "281.2500" & vbTab & "15.6250" & vbTab & vbNewLine &
                "2.0000" & vbTab & "46.0000" & vbTab & "50.0000" & vbTab & "2300.0000" & vbTab & "71.8750" & vbTab & "718.7500" & vbTab & "15.6250" & vbTab & vbNewLine &
                vbNewLine & "--------------------------------------------------" & vbNewLine &
                "SUM :" & vbTab & vbTab & "100.0000" & vbTab & "3200.0000" & vbTab & "100.0000" & vbTab & "1000.0000" & vbTab & "31.2500" & vbTab & vbNewLine & vbNewLine
            Assert.Equal(Table & Table, Text)
        Finally
            ' The Finally block removes the file even when the assertion fails.
            File.Delete(Path)
        End Try
    End Sub
End Class
