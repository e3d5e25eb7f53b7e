''' <summary>
''' Checks the grid on the weighted random page: one row per value, with its weighting, its
''' weighting percentage and, after Generate, its occurrence counts. Refresh rebuilds the rows from
''' the min and max spinners, keeping weightings already set and giving new rows the default
''' weighting. Generate draws a million values whose shares must match the percentages.
''' </summary>
Public Class RandomPageTests
    Inherits FormTestBase

    Private ReadOnly grid As DataGridView

    Public Sub New()
        ShowPage("randomTabPage")
        grid = Find(Of DataGridView)("randomDataGridView")
    End Sub

    ''' <summary>
    ''' Finds the one row whose value matches, so rows can be addressed whatever their order; Single
    ''' throws if none or several match.
    ''' </summary>
    Private Function Cell(value As Integer, columnName As String) As DataGridViewCell
        Return grid.Rows.Cast(Of DataGridViewRow)().Single(Function(row) CInt(row.Cells("ValueColumn").Value) = value).Cells(columnName)
    End Function

    Private Sub SetDefaultWeighting(weighting As Integer)
        Find(Of CheckBox)("randomDefaultWeightingCheckBox").Checked = True
        Find(Of NumericUpDown)("randomDefaultWeightingSpinner").Value = weighting
    End Sub

    <Fact>
    Public Sub GridStartsWithOneToTenAndTheirPercentages()
        Assert.Equal(10, grid.Rows.Count)
        For i As Integer = 1 To 10
            Assert.Equal(i, Cell(i, "WeightingColumn").Value)
            ' The starting weights 1 to 10 sum to 55, so value 3 shows 300/55 ≈ 5.45 percent; the
            ' comparison uses nine decimal places.
            Assert.Equal(100.0 * i / 55, CDbl(Cell(i, "WeightingPercentColumn").Value), 9)
        Next
    End Sub

    <Fact>
    Public Sub RefreshRebuildsTheRowsKeepingWeightings()
        Cell(5, "WeightingColumn").Value = Nothing
        ' A cell cleared by editing holds an empty string.
        Cell(6, "WeightingColumn").Value = String.Empty
        Find(Of NumericUpDown)("randomMinValueSpinner").Value = 3
        Find(Of NumericUpDown)("randomMaxValueSpinner").Value = 12
        SetDefaultWeighting(2)
        Click("randomRefreshButton")

        ' The range 3 to 12 gives ten rows, 3 through 12.
        Assert.Equal(Enumerable.Range(3, 10), grid.Rows.Cast(Of DataGridViewRow)().Select(Function(row) CInt(row.Cells("ValueColumn").Value)))
        Assert.Equal(4, Cell(4, "WeightingColumn").Value)
        Assert.Null(Cell(5, "WeightingColumn").Value)
        ' The empty string set on row 6 comes back as Nothing after the rebuild.
        Assert.Null(Cell(6, "WeightingColumn").Value)
        Assert.Equal(2, Cell(12, "WeightingColumn").Value)
        ' 3 + 4 + 7 + ... + 10 with 2 for the two blanks, 11 and 12.
        Assert.Equal(200.0 / 49, CDbl(Cell(5, "WeightingPercentColumn").Value), 9)
        Assert.Equal(1000.0 / 49, CDbl(Cell(10, "WeightingPercentColumn").Value), 9)
    End Sub

    <Theory>
    <InlineData(True, False, False)>
    <InlineData(True, True, False)>
    <InlineData(False, True, True)>
    Public Sub GenerateFollowsTheWeightings(useMinValue As Boolean, withBlank As Boolean, useDefault As Boolean)
        If Not useMinValue Then
            Find(Of CheckBox)("randomMinValueCheckBox").Checked = False
        End If
        If useDefault Then
            SetDefaultWeighting(3)
        End If
        Click("randomRefreshButton")
        ' With the minimum box unchecked, the grid is expected to start at 0.
        Dim first As Integer = If(useMinValue, 1, 0)
        Cell(first, "WeightingColumn").Value = 0
        If withBlank Then
            Cell(4, "WeightingColumn").Value = Nothing
            Cell(5, "WeightingColumn").Value = String.Empty
        End If
        Click("randomGenerateButton")

        Dim rows As DataGridViewRow() = grid.Rows.Cast(Of DataGridViewRow)().ToArray()
        Assert.Equal(first, rows.First().Cells("ValueColumn").Value)
        ' Every draw lands in some row, so the counts add up to the million draws.
        Assert.Equal(1000000, rows.Sum(Function(row) CInt(row.Cells("OccurrencesColumn").Value)))
        Assert.Equal(0, Cell(first, "OccurrencesColumn").Value)
        For Each row As DataGridViewRow In rows
            ' With a million draws, each share should sit within half a percentage point of its
            ' weighting percentage.
            Assert.InRange(CDbl(row.Cells("OccurrencesPercentColumn").Value) - CDbl(row.Cells("WeightingPercentColumn").Value), -0.5, 0.5)
        Next
    End Sub

    <Fact>
    Public Sub GenerateWithoutRefreshDrawsFromTheSpinnersRange()
        ' Generate alone must still pick up the new maximum and draw over 1 to 12.
        Find(Of NumericUpDown)("randomMaxValueSpinner").Value = 12
        Click("randomGenerateButton")

        Assert.Equal(12, grid.Rows.Count)
        Assert.Equal(1000000, grid.Rows.Cast(Of DataGridViewRow)().Sum(Function(row) CInt(row.Cells("OccurrencesColumn").Value)))
    End Sub

End Class
