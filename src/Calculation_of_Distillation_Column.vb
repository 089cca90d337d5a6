''' <summary>
''' Turns a list of feed components, each with a molecular mass and a molar percent, into mass
''' percent, kg/h and kmol/h for a given total feed, and appends the table to a text file. The user
''' sets a component count and a feed, Enter Data creates that many numbered rows, Add Row and the
''' delete buttons grow or shrink the grid, Calculate fills columns 3 to 6 and keeps one SUM row of
''' totals at the bottom, and Print writes every row out. The grid holds all the state between
''' clicks: Calculate reads back values it wrote in earlier passes, and Print treats the last row as
''' the SUM row. Button enabling sets the order of steps: Print comes only after Calculate, and Add
''' Row stays off while a SUM row sits at the bottom.
''' </summary>
Public Class Calculation_of_Distillation_Column

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick


    End Sub

    ''' <summary>
    ''' Builds the first grid, where each of the N rows gets only its 1-based number in column 0 and
    ''' the other cells are left for the user. CInt throws on a count that is not a whole number. A
    ''' count of zero or less adds no rows but still locks the count box. Enter Data then turns
    ''' itself off, so it cannot add a second batch until the grid is emptied again.
    ''' </summary>
    Private Sub Enter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Enter.Click

        Button_Calculate.Enabled = True
        Button_DelLastRow.Enabled = True
        Button_DeleteAll.Enabled = True

        Dim RowNumber As Integer
        Dim N As Integer = CInt(TextBox_NumberOfComponents.Text)

        For RowNumber = 1 To N
            DataGridView1.Rows.Add(New String() {CStr(RowNumber)})
        Next

        TextBox_NumberOfComponents.Enabled = False
        Button_Enter.Enabled = False
    End Sub

    ''' <summary>
    ''' Appends one component row numbered one past the current row count, so after Enter Data with
    ''' 3 rows the new row is numbered 4. Calculate disables this button, so the count it uses never
    ''' includes a SUM row.
    ''' </summary>
    Private Sub Button_AddRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_AddRow.Click

        Button_DelLastRow.Enabled = True
        Button_DeleteAll.Enabled = True

        Dim RowNumber As Integer
        RowNumber = DataGridView1.RowCount + 1

        DataGridView1.Rows.Add(New String() {CStr(RowNumber)})

        TextBox_NumberOfComponents.Enabled = False
        Button_Enter.Enabled = False

    End Sub

    ''' <summary>
    ''' The actions that need rows, inputs or a calculation start disabled, since the grid has no
    ''' data yet.
    ''' </summary>
    Private Sub StructureOfRawMaterial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Button_Calculate.Enabled = False
        Button_DelLastRow.Enabled = False
        Button_DeleteAll.Enabled = False
        Button_Enter.Enabled = False
        Button_Print.Enabled = False
    End Sub

    ''' <summary>
    ''' Returns the form to its starting state: the grid is emptied, the count box is unlocked, and
    ''' Enter Data comes back only if the count and the feed are both already filled in.
    ''' </summary>
    Private Sub Button_DeleteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_DeleteAll.Click

        Button_Calculate.Enabled = False
        Button_Print.Enabled = False
        Button_AddRow.Enabled = True
        Button_DelLastRow.Enabled = False

        DataGridView1.Rows.Clear()

        TextBox_NumberOfComponents.Enabled = True
        Button_Enter.Enabled = TextBox_NumberOfComponents.Text <> "" And TextBox_Production.Text <> ""
        Button_DeleteAll.Enabled = False
    End Sub

    Private Sub Button_DeleteSelectedRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub DataGridView1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseClick

    End Sub

    Private Sub DataGridView1_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DataGridView1.RowsAdded

    End Sub

    ''' <summary>
    ''' Removes the bottom row, which after Calculate is the SUM row. One click undoes the totals,
    ''' and a second click removes a component.
    ''' </summary>
    Private Sub Button_DelLastRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_DelLastRow.Click

        Dim RowNumberRemove As Integer
        Button_Calculate.Enabled = TextBox_Production.Text <> ""
        ' The last row is the SUM row after Calculate, so there is nothing to print until the next
        ' Calculate.
        Button_Print.Enabled = False
        Button_AddRow.Enabled = True


        ' This is the index of the last row, or -1 on an empty grid, where nothing is removed.
        RowNumberRemove = DataGridView1.Rows.Count - 1
        If (RowNumberRemove > -1) Then
            DataGridView1.Rows.Remove(DataGridView1.Rows(RowNumberRemove))
        End If
        ' An index of 0 or less means the grid is now empty, so the form falls back to the state
        ' Delete All leaves.
        If (RowNumberRemove <= 0) Then
            Button_Calculate.Enabled = False
            Button_DelLastRow.Enabled = False
            Button_DeleteAll.Enabled = False
            Button_Enter.Enabled = TextBox_NumberOfComponents.Text <> "" And TextBox_Production.Text <> ""
            TextBox_NumberOfComponents.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Enter Data needs both a component count and a feed, and the feed box's handler runs the same
    ''' test.
    ''' </summary>
    Private Sub TextBox_NumberOfComponents_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_NumberOfComponents.TextChanged
        If TextBox_NumberOfComponents.Text = "" Or TextBox_Production.Text = "" Then
            Button_Enter.Enabled = False
        Else
            Button_Enter.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Fills the derived columns in three passes over the component rows, because each pass needs a
    ''' total the one before it sums: MassUnit for the mass percent, then MassPercentPerSum for the
    ''' kg/h split. Empty cells convert to 0 through CDec. If every product of mass and percent is
    ''' 0, the Decimal division in the second pass throws.
    ''' </summary>
    Private Sub Button_Calculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Calculate.Click

        Button_AddRow.Enabled = False

        Dim C As Integer = 0
        ' This is the index of the last row. When a SUM row remains from an earlier Calculate it
        ' is counted here but skipped by the loops, so recalculating after edits uses only the
        ' component rows.
        Dim TotalNumberRow As Integer = DataGridView1.Rows.Count - 1
        Dim TotalPerHour As Decimal = CDec(TextBox_Production.Text)
        Dim MolecularMass As Decimal = 0

        Dim MolarPercent As Decimal = 0
        Dim MolarNum As Decimal = 0
        Dim MassPercent As Double = 0
        Dim MassPerHour As Double = 0
        Dim MolarPerHour As Decimal = 0
        Dim MassPercentPerSum As Double = 0

        Dim MolarUnit As Decimal = 0
        Dim MassUnit As Decimal = 0
        Dim MolarPercentPerSum As Decimal = 0

        For C = 0 To TotalNumberRow
            If (DataGridView1.Rows(C).Cells(0).Value <> "SUM :") Then
                MolecularMass = CDec((DataGridView1.Rows(C).Cells(1).Value))
                MolarPercent = (CDec(DataGridView1.Rows(C).Cells(2).Value))
                ' Example: 18 at 50 % gives 900, and 46 at 50 % gives 2300, so MassUnit is 3200.
                MolarNum = MolecularMass * MolarPercent

                DataGridView1.Rows(C).Cells(3).Value = MolarNum
                MassUnit = MassUnit + MolarNum
                MolarPercentPerSum = MolarPercentPerSum + MolarPercent

            End If
        Next

        For C = 0 To TotalNumberRow
            If (DataGridView1.Rows(C).Cells(0).Value <> "SUM :") Then
                ' Reads back the product the first pass stored in column 3 instead of computing it
                ' again.
                MolarNum = DataGridView1.Rows(C).Cells(3).Value
                ' The mass share is a percent, so the rows sum to 100.
                ' Example: 100*900/3200 = 28.125 and 100*2300/3200 = 71.875.
                MassPercent = 100 * MolarNum / MassUnit ' from Decimal -> Dbl
                DataGridView1.Rows(C).Cells(4).Value = MassPercent
                MassPercentPerSum = MassPercentPerSum + MassPercent
            End If
        Next

        For C = 0 To TotalNumberRow
            If (DataGridView1.Rows(C).Cells(0).Value <> "SUM :") Then
                ' Dividing by the sum of the mass percents makes the kg/h values add up to the feed.
                ' Example: with a feed of 1000, the rows get 281.25 and 718.75.
                MassPerHour = DataGridView1.Rows(C).Cells(4).Value * (TotalPerHour) / (MassPercentPerSum)
                DataGridView1.Rows(C).Cells(5).Value = MassPerHour
                ' kmol/h is kg/h divided by molecular mass. In the example, 281.25/18 and
                ' 718.75/46 both give 15.625, so MolarUnit ends at 31.25.
                MolarPerHour = MassPerHour / (DataGridView1.Rows(C).Cells(1).Value)
                DataGridView1.Rows(C).Cells(6).Value = MolarPerHour
                MolarUnit = MolarUnit + MolarPerHour
            End If
        Next

        ' Only one SUM row is kept at the bottom: the first Calculate appends it, and later runs
        ' overwrite its values in place so totals never stack. Column 1 stays empty because
        ' molecular masses are not summed.
        If CStr(DataGridView1.Rows(TotalNumberRow).Cells(0).Value) <> "SUM :" Then
            DataGridView1.Rows.Add()
            DataGridView1.Rows(TotalNumberRow + 1).Cells(0).Value = "SUM :"
            ' In the example this row reads 100, 3200, 100, 1000 and 31.25.
            DataGridView1.Rows(TotalNumberRow + 1).Cells(2).Value = MolarPercentPerSum
            DataGridView1.Rows(TotalNumberRow + 1).Cells(3).Value = MassUnit
            DataGridView1.Rows(TotalNumberRow + 1).Cells(4).Value = MassPercentPerSum
            DataGridView1.Rows(TotalNumberRow + 1).Cells(5).Value = TotalPerHour
            DataGridView1.Rows(TotalNumberRow + 1).Cells(6).Value = MolarUnit
        Else
            DataGridView1.Rows(TotalNumberRow).Cells(2).Value = MolarPercentPerSum
            DataGridView1.Rows(TotalNumberRow).Cells(3).Value = MassUnit
            DataGridView1.Rows(TotalNumberRow).Cells(4).Value = MassPercentPerSum
            DataGridView1.Rows(TotalNumberRow).Cells(5).Value = TotalPerHour
            DataGridView1.Rows(TotalNumberRow).Cells(6).Value = MolarUnit
        End If
        Button_Print.Enabled = True

    End Sub

    ''' <summary>
    ''' Appends the table to the file named in the path box and never overwrites it, so each click
    ''' adds a header, the rows and a blank line after whatever the file already holds. Each row but
    ''' the last is written as seven tab-separated numbers with four decimals, the row number
    ''' included, so row 1 appears as 1.0000.
    ''' </summary>
    Private Sub Button_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Print.Click
        Dim FilePath As String
        Dim StringToFile As Double
        Dim ColumnString As Integer
        Dim RowNumberString As Integer
        Dim TotalNumber As Integer


        ' separate header from other data 
        FilePath = TextBox_Path.Text
        ' The last row is written as the SUM row; Print is enabled only after Calculate has added it.
        TotalNumber = DataGridView1.Rows.Count - 1
        My.Computer.FileSystem.WriteAllText(FilePath, "#    MolecMass Molar,% AvM_Mass   Mass,%   Kg/h        KMol/h", True)
        My.Computer.FileSystem.WriteAllText(FilePath, vbNewLine, True)
        My.Computer.FileSystem.WriteAllText(FilePath, vbNewLine, True)
        For RowNumberString = 0 To TotalNumber      ' # of rows
            For ColumnString = 0 To 6               '# of columns
                ' On the last row, column 0 is replaced by a dashed separator and the SUM label.
                ' Column 1 becomes an empty field that keeps its tab, so the totals line up under
                ' their headers.
                If (RowNumberString = TotalNumber And ColumnString = 0) Then
                    My.Computer.FileSystem.WriteAllText(FilePath, vbNewLine, True)
                    My.Computer.FileSystem.WriteAllText(FilePath, "--------------------------------------------------", True)
                    My.Computer.FileSystem.WriteAllText(FilePath, vbNewLine, True)
                    My.Computer.FileSystem.WriteAllText(FilePath, "SUM :", True)
                    My.Computer.FileSystem.WriteAllText(FilePath, Chr(9), True)
                ElseIf (RowNumberString = TotalNumber And ColumnString = 1) Then
                    My.Computer.FileSystem.WriteAllText(FilePath, "", True)
                    My.Computer.FileSystem.WriteAllText(FilePath, Chr(9), True)
                Else
                    ' FormattedValue is the cell's display string, converted here to Double, so
                    ' this branch handles only numeric cells. That is why the SUM label and the
                    ' empty mass cell of the last row are written by the branches above.
                    StringToFile = DataGridView1.Rows(RowNumberString).Cells(ColumnString).FormattedValue
                    My.Computer.FileSystem.WriteAllText(FilePath, Format(StringToFile, ".0000"), True)
                    My.Computer.FileSystem.WriteAllText(FilePath, Chr(9), True)
                End If
            Next

            My.Computer.FileSystem.WriteAllText(FilePath, vbNewLine, True)
        Next
        ' Leaves a blank line so that the next appended table starts apart from this one.
        My.Computer.FileSystem.WriteAllText(FilePath, vbNewLine, True)
    End Sub

    Private Sub TextBox_Production_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Production.TextChanged
        If TextBox_NumberOfComponents.Text = "" Or TextBox_Production.Text = "" Then
            Button_Enter.Enabled = False
        Else
            ' Once the grid is entered the count box is locked, and Enter Data stays off.
            Button_Enter.Enabled = TextBox_NumberOfComponents.Enabled
        End If
        ' Calculate reads the feed, so it waits for one.
        Button_Calculate.Enabled = TextBox_Production.Text <> "" And DataGridView1.Rows.Count > 0
    End Sub
End Class
