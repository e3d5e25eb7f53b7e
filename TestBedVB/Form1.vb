' A Windows Forms test bed that drives extension methods from Zennodex.Extensions through several
' groups of controls: weekday dates, list shuffling and sorting, image byte round trips, weighted
' random numbers, and string title case and splitting. Form1_Load fills the list, random and
' string controls, and every other method is an event handler or a helper that reads control
' values, calls an extension method and writes the result back into the controls. The random
' controls share one grid of value, weighting and percentage rows: RefreshRandomWeightings
' rebuilds it, the generate handler draws from it, and the cell handlers recompute its
' percentages. The randomIgnoreCellValueChanged field is set while code itself rewrites that grid,
' so the percentage handler does not run during a rebuild.
Imports System.Drawing.Imaging
Imports System.Globalization
Imports Zennodex.Extensions

Public Class Form1

    ''' <summary>
    ''' True only while InitRandomPage or RefreshRandomWeightings is adding rows;
    ''' randomDataGridView_CellValueChanged checks it and returns early, so percentages are not
    ''' recomputed against a half-built grid.
    ''' </summary>
    Private randomIgnoreCellValueChanged As Boolean


    Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' Puts the checkbox in step with the date the picker holds at load; after that, the
        ' picker's ValueChanged handler keeps it in step.
        dateTimeIsWeekDayCheckBox.Checked = dateTimeIsWeekDayDatePicker.Value.IsWeekDay()

        InitEnumerablePage()

        InitRandomPage()

        InitStringPage()

    End Sub

#Region "IsWeekDay"

    Private Sub dateTimeIsWeekDayDatePicker_ValueChanged(sender As Object, e As EventArgs) Handles dateTimeIsWeekDayDatePicker.ValueChanged

        dateTimeIsWeekDayCheckBox.Checked = dateTimeIsWeekDayDatePicker.Value.IsWeekDay()

    End Sub

#End Region

#Region "AddWeekDays"

    Private Sub dateTimeAddWeekDaysInitialDatePicker_ValueChanged(sender As Object, e As EventArgs) Handles dateTimeAddWeekDaysInitialDatePicker.ValueChanged

        UpdateFinalDate()

    End Sub

    Private Sub addWeekDaysSpinners_ValueChanged(sender As Object, e As EventArgs) Handles dateTimeAddWeekDaysDaysSpinner.ValueChanged, dateTimeAddWeekDaysSecondsSpinner.ValueChanged, dateTimeAddWeekDaysMinutesSpinner.ValueChanged, dateTimeAddWeekDaysHoursSpinner.ValueChanged

        UpdateFinalDate()

    End Sub

    ''' <summary>
    ''' Builds a fractional day count from the four spinners, shows it, and sets the final picker to
    ''' the initial date moved by that many weekdays.
    ''' </summary>
    Private Sub UpdateFinalDate()

        Dim days As Decimal = dateTimeAddWeekDaysDaysSpinner.Value
        ' Seconds become minutes, then hours, then a fraction of a day; e.g. 30 s, 15 min, 6 h
        ' gives ((0.5 + 15) / 60 + 6) / 24 = 6.25833 / 24 ≈ 0.26076.
        Dim dayProportion As Decimal = (((CDec(dateTimeAddWeekDaysSecondsSpinner.Value) / 60) + CDec(dateTimeAddWeekDaysMinutesSpinner.Value)) / 60 + dateTimeAddWeekDaysHoursSpinner.Value) / 24
        ' The time part pushes further in the direction of the day count, so -2 days with 0.25
        ' gives -2.25 rather than -1.75; zero days counts as non-negative, so the time part then
        ' moves forward.
        Dim totalDays As Decimal = If(days < 0, days - dayProportion, days + dayProportion)

        ' The "n5" format shows five decimals, so the example above with 2 days reads 2.26076.
        dateTimeAddWeekDaysTotalDaysValueLabel.Text = totalDays.ToString("n5")
        dateTimeAddWeekDaysFinalDatePicker.Value = dateTimeAddWeekDaysInitialDatePicker.Value.AddWeekDays(CDbl(totalDays))

    End Sub

#End Region

#Region "Enumerable"

    Private Sub InitEnumerablePage()

        enumerableRandomizeItemsListBox.Items.AddRange(New Object() {"One", "Two", "Three", "Four", "Five", "Six", "Seven", "Eight", "Nine", "Ten"})

    End Sub

    ''' <summary>
    ''' SelectedIndex is -1 when nothing is selected, so Move Up needs an index above 0, and Move
    ''' Down needs a selection that is not the last row.
    ''' </summary>
    Private Sub enumerableRandomizeItemsListBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles enumerableRandomizeItemsListBox.SelectedIndexChanged

        enumerableRandomizeDeleteButton.Enabled = enumerableRandomizeItemsListBox.SelectedItem IsNot Nothing
        enumerableRandomizeMoveUpButton.Enabled = enumerableRandomizeItemsListBox.SelectedIndex > 0
        enumerableRandomizeMoveDownButton.Enabled = enumerableRandomizeItemsListBox.SelectedItem IsNot Nothing AndAlso enumerableRandomizeItemsListBox.SelectedIndex < enumerableRandomizeItemsListBox.Items.Count - 1

    End Sub

    Private Sub enumerableRandomizeItemTextBox_TextChanged(sender As Object, e As EventArgs) Handles enumerableRandomizeItemTextBox.TextChanged

        enumerableRandomizeAddButton.Enabled = enumerableRandomizeItemTextBox.TextLength > 0

    End Sub

    ''' <summary>
    ''' The text box is not cleared after adding, and an item already in the list can be added
    ''' again.
    ''' </summary>
    Private Sub enumerableRandomizeAddButton_Click(sender As Object, e As EventArgs) Handles enumerableRandomizeAddButton.Click

        enumerableRandomizeItemsListBox.Items.Add(enumerableRandomizeItemTextBox.Text)

    End Sub

    Private Sub enumerableRandomizeDeleteButton_Click(sender As Object, e As EventArgs) Handles enumerableRandomizeDeleteButton.Click

        If enumerableRandomizeItemsListBox.SelectedIndex >= 0 Then

            enumerableRandomizeItemsListBox.Items.RemoveAt(enumerableRandomizeItemsListBox.SelectedIndex)

        End If

    End Sub

    Private Sub enumerableRandomizeMoveUpButton_Click(sender As Object, e As EventArgs) Handles enumerableRandomizeMoveUpButton.Click

        MoveSelectedItem(-1)

    End Sub

    Private Sub enumerableRandomizeMoveDownButton_Click(sender As Object, e As EventArgs) Handles enumerableRandomizeMoveDownButton.Click

        MoveSelectedItem(1)

    End Sub

    ''' <summary>
    ''' Moves the selected item by offset places by removing it and inserting it again; e.g. index 3
    ''' moving down is removed at 3 and inserted at 4, which is at most the shrunken count. Moving
    ''' the last item down or the first up fails the range check and does nothing.
    ''' </summary>
    Private Sub MoveSelectedItem(offset As Integer)

        Dim index As Integer = enumerableRandomizeItemsListBox.SelectedIndex
        Dim newIndex As Integer = index + offset

        If index >= 0 AndAlso newIndex >= 0 AndAlso newIndex < enumerableRandomizeItemsListBox.Items.Count Then

            Dim item As Object = enumerableRandomizeItemsListBox.SelectedItem

            enumerableRandomizeItemsListBox.Items.RemoveAt(index)
            enumerableRandomizeItemsListBox.Items.Insert(newIndex, item)
            ' Selecting the moved item again raises SelectedIndexChanged, which sets the buttons.
            enumerableRandomizeItemsListBox.SelectedIndex = newIndex

        End If

    End Sub

    Private Sub enumerableRandomizeRandomizeButton_Click(sender As Object, e As EventArgs) Handles enumerableRandomizeRandomizeButton.Click

        ' ToArray reads every item before Clear empties the list, because the query is enumerated
        ' lazily from the same Items collection. Cast(Of String) needs every item to be a string,
        ' which holds for items from InitEnumerablePage and the text box.
        Dim randomized As String() = enumerableRandomizeItemsListBox.Items.Cast(Of String).Randomize().ToArray()

        enumerableRandomizeItemsListBox.Items.Clear()
        enumerableRandomizeItemsListBox.Items.AddRange(randomized)

    End Sub

    Private Sub enumerableRandomizeSortButton_Click(sender As Object, e As EventArgs) Handles enumerableRandomizeSortButton.Click


        Dim sorted As String() = enumerableRandomizeItemsListBox.Items.Cast(Of String).ToArray()

        ' Array.Sort compares the strings themselves with the default comparer, so the number
        ' words come out alphabetically ("Eight", "Five", "Four"...), not in numeric order.
        Array.Sort(sorted)

        enumerableRandomizeItemsListBox.Items.Clear()
        enumerableRandomizeItemsListBox.Items.AddRange(sorted)

    End Sub

#End Region

#Region "Image"

    Private Sub imageLoadButton_Click(sender As Object, e As EventArgs) Handles imageLoadButton.Click

        Using ofd As New OpenFileDialog()

            If ofd.ShowDialog() = DialogResult.OK Then

                ' The previous image is disposed before ImageLocation makes the PictureBox load
                ' the chosen file.
                imageSourcePictureBox.Image?.Dispose()
                imageSourcePictureBox.ImageLocation = ofd.FileName

            End If

        End Using

    End Sub

    Private Sub imageCopyButton_Click(sender As Object, e As EventArgs) Handles imageCopyButton.Click

        ' Before a file is loaded the source has no image, and there is nothing to copy.
        If imageSourcePictureBox.Image Is Nothing Then Exit Sub

        imageDestinationPictureBox.Image?.Dispose()
        ' The image is turned into bytes and back into a new Image with ToBytes and no format
        ' argument, while the two handlers below ask for BMP and JPEG. The old destination image
        ' is disposed first.
        imageDestinationPictureBox.Image = imageSourcePictureBox.Image.ToBytes.ToImage()

    End Sub

    Private Sub imageCopyBitmapButton_Click(sender As Object, e As EventArgs) Handles imageCopyBitmapButton.Click

        ' Before a file is loaded the source has no image, and there is nothing to copy.
        If imageSourcePictureBox.Image Is Nothing Then Exit Sub

        imageDestinationPictureBox.Image?.Dispose()
        imageDestinationPictureBox.Image = imageSourcePictureBox.Image.ToBytes(ImageFormat.Bmp).ToImage()

    End Sub

    Private Sub imageCopyJpegButton_Click(sender As Object, e As EventArgs) Handles imageCopyJpegButton.Click

        ' Before a file is loaded the source has no image, and there is nothing to copy.
        If imageSourcePictureBox.Image Is Nothing Then Exit Sub

        imageDestinationPictureBox.Image?.Dispose()
        imageDestinationPictureBox.Image = imageSourcePictureBox.Image.ToBytes(ImageFormat.Jpeg).ToImage()

    End Sub

#End Region

    ''' <summary>
    ''' Fills the grid with values 1 to 10, each weighted by its own value, while the ignore flag is
    ''' set so row adds do not trigger percentage recomputation.
    ''' </summary>
    Private Sub InitRandomPage()

        randomIgnoreCellValueChanged = True

        randomMinValueCheckBox.Checked = True
        randomMinValueSpinner.Value = 1
        randomMaxValueSpinner.Value = 10

        ' Triangular on 10 gives the divisor for every initial row's percentage, matching the
        ' weightings 1 to 10 that the rows carry.
        Dim total As Integer = 10.Triangular()

        For i As Integer = 1 To 10

            randomDataGridView.Rows.Add(New Object() {i, i, i.AsPercentageOf(total)})

        Next

        randomIgnoreCellValueChanged = False

    End Sub

    ''' <summary>
    ''' Rebuilds the grid for the range min to max: each value starts at the default weighting, a
    ''' value that already has a row takes that row's weighting (blank stays blank), and rows
    ''' outside the range are dropped. E.g. rows 1..10 with the range changed to 5..12 keep 5..10,
    ''' add 11 and 12 at the default, and lose 1..4.
    ''' </summary>
    Private Sub RefreshRandomWeightings()

        randomIgnoreCellValueChanged = True

        Dim minValue As Integer = CInt(randomMinValueSpinner.Value)
        Dim maxValue As Integer = CInt(randomMaxValueSpinner.Value)
        Dim rangeValues As Dictionary(Of Integer, Integer?) = New Dictionary(Of Integer, Integer?)()

        Dim defaultWeighting As Integer = CInt(randomDefaultWeightingSpinner.Value)
        Dim total As Integer

        ' If min is above max the loop adds nothing and the grid ends up empty; with the min
        ' checkbox cleared the min spinner is 0, so the range starts at 0.
        For i As Integer = minValue To maxValue

            rangeValues.Add(i, defaultWeighting)

        Next

        For Each row As DataGridViewRow In randomDataGridView.Rows

            Dim value As Integer = CInt(row.Cells(ValueColumn.Index).Value)
            Dim weightingUnconverted As Object = row.Cells(WeightingColumn.Index).Value
            Dim weighting As Integer? = Nothing

            ' Convert.ToString gives an empty string for Nothing, so a blank cell leaves the
            ' weighting as Nothing instead of failing in CInt.
            If Not String.IsNullOrEmpty(Convert.ToString(weightingUnconverted)) Then

                weighting = CInt(weightingUnconverted)

            End If

            If rangeValues.ContainsKey(value) Then

                rangeValues(value) = weighting

            End If

        Next

        ' The rows are cleared only after they have been read into rangeValues, since they are the
        ' source of the kept weightings.
        randomDataGridView.Rows.Clear()

        ' Blank weightings count as the default in the total; e.g. weightings 2, blank and 3 with
        ' default 1 give a total of 6, and the blank row shows 1 of 6.
        total = rangeValues.Values.Sum(Function(w) w.GetValueOrDefault(defaultWeighting))

        For Each key As Integer In rangeValues.Keys

            Dim weighting As Integer? = rangeValues(key)

            randomDataGridView.Rows.Add(key, weighting, weighting.GetValueOrDefault(defaultWeighting).AsPercentageOf(total))

        Next

        randomIgnoreCellValueChanged = False

    End Sub

    ''' <summary>
    ''' Applies the same blank-means-default rule as RefreshRandomWeightings, for use by the
    ''' cell-change handler.
    ''' </summary>
    Private Function GetWeightingForRow(row As DataGridViewRow) As Integer

        Dim unconvertedWeight As Object = row.Cells(WeightingColumn.Index).Value

        If unconvertedWeight Is Nothing OrElse unconvertedWeight.ToString() = String.Empty Then

            Return CInt(randomDefaultWeightingSpinner.Value)

        Else

            Return Convert.ToInt32(unconvertedWeight)

        End If

    End Function

    ''' <summary>
    ''' Picks one of six NextWithWeighting overloads: the array form when every row has a weighting,
    ''' otherwise the dictionary form, with the default weighting only when that checkbox is ticked;
    ''' each form also has a variant with a minimum value. The caller passes max as the spinner
    ''' value plus one.
    ''' </summary>
    Private Function GetRandomNumber(ByVal rng As Random, ByVal useMinValue As Boolean, ByVal minValue As Integer, ByVal maxValue As Integer, ByVal allWeightingsProvided As Boolean, ByVal partialWeightings As IDictionary(Of Integer, Integer), ByVal completeWeightings As Integer(), ByVal useDefaultWeighting As Boolean, ByVal defaultWeighting As Integer) As Integer

        Dim randomNumber As Integer

        If allWeightingsProvided Then

            If useMinValue Then

                randomNumber = rng.NextWithWeighting(minValue, maxValue, completeWeightings)

            Else

                randomNumber = rng.NextWithWeighting(maxValue, completeWeightings)

            End If

        ElseIf useDefaultWeighting Then

            If useMinValue Then

                randomNumber = rng.NextWithWeighting(minValue, maxValue, partialWeightings, defaultWeighting)

            Else

                randomNumber = rng.NextWithWeighting(maxValue, partialWeightings, defaultWeighting)

            End If

        Else

            If useMinValue Then

                randomNumber = rng.NextWithWeighting(minValue, maxValue, partialWeightings)

            Else

                randomNumber = rng.NextWithWeighting(maxValue, partialWeightings)

            End If

        End If

        Return randomNumber

    End Function

#Region "Random"

    ''' <summary>
    ''' Checking the box clamps min down to max before making max's Minimum equal to min. Unchecking
    ''' disables min and sets it to 0, and the spinner's ValueChanged handler then lowers max's
    ''' Minimum to 0.
    ''' </summary>
    Private Sub randomMinValueCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles randomMinValueCheckBox.CheckedChanged

        If randomMinValueCheckBox.Checked Then

            ' Checking

            If randomMinValueSpinner.Value > randomMaxValueSpinner.Value Then

                randomMinValueSpinner.Value = randomMaxValueSpinner.Value

            End If

            randomMaxValueSpinner.Minimum = randomMinValueSpinner.Value
            randomMinValueSpinner.Enabled = True

        Else

            ' Unchecking

            randomMinValueSpinner.Enabled = False
            randomMinValueSpinner.Value = 0

        End If

    End Sub

    Private Sub randomMinValueSpinner_ValueChanged(sender As Object, e As EventArgs) Handles randomMinValueSpinner.ValueChanged

        randomMaxValueSpinner.Minimum = randomMinValueSpinner.Value

    End Sub

    Private Sub randomDefaultWeightingCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles randomDefaultWeightingCheckBox.CheckedChanged

        randomDefaultWeightingSpinner.Enabled = randomDefaultWeightingCheckBox.Checked

        If Not randomDefaultWeightingSpinner.Enabled Then

            ' With the checkbox cleared, the default weighting is put back to 1, and
            ' GetRandomNumber then uses no default at all.
            randomDefaultWeightingSpinner.Value = 1

        End If

    End Sub

    Private Sub randomRefreshButton_Click(sender As Object, e As EventArgs) Handles randomRefreshButton.Click

        RefreshRandomWeightings()

    End Sub

    Private Sub randomGenerateButton_Click(sender As Object, e As EventArgs) Handles randomGenerateButton.Click

        ' Counts are keyed by the grid's values. Refreshing first makes the rows match the current
        ' min and max, so every drawn number has a row.
        RefreshRandomWeightings()

        ' One zero count per grid value; RefreshRandomWeightings builds one row per value, so
        ' ToDictionary meets no duplicate keys.
        Dim occurrences As Dictionary(Of Integer, Integer) = randomDataGridView.Rows.Cast _
                                                            (Of DataGridViewRow)() _
                                                            .ToDictionary(Of Integer, Integer) _
                                                            (Function(row As DataGridViewRow) CInt(row.Cells(ValueColumn.Index).Value), Function(row As DataGridViewRow) 0)
        ' A blank weighting cell maps to Nothing, so allWeightingsProvided and filteredWeightings
        ' can tell unset rows from weighted ones.
        Dim partialWeightings As Dictionary(Of Integer, Integer?) = randomDataGridView.Rows.Cast _
                                                            (Of DataGridViewRow)() _
                                                            .ToDictionary(Of Integer, Integer?) _
                                                            (Function(row As DataGridViewRow) CInt(row.Cells(ValueColumn.Index).Value), Function(row As DataGridViewRow) If(String.IsNullOrEmpty(Convert.ToString(row.Cells(WeightingColumn.Index).Value)), CType(Nothing, Integer?), CInt(row.Cells(WeightingColumn.Index).Value)))
        Dim useMinValue As Boolean = randomMinValueCheckBox.Checked
        Dim minValue As Integer = CInt(randomMinValueSpinner.Value)
        Dim maxValue As Integer = CInt(randomMaxValueSpinner.Value) + 1
        ' All returns True on an empty grid as well as when every row has a weighting.
        Dim allWeightingsProvided As Boolean = partialWeightings.All(Function(kvp As KeyValuePair(Of Integer, Integer?)) kvp.Value.HasValue)
        Dim filteredWeightings As IDictionary(Of Integer, Integer) = partialWeightings _
                                                                    .Where(Function(kvp As KeyValuePair(Of Integer, Integer?)) kvp.Value.HasValue) _
                                                                    .ToDictionary(Of Integer, Integer) _
                                                                    (Function(kvp As KeyValuePair(Of Integer, Integer?)) kvp.Key, _
                                                                        Function(kvp As KeyValuePair(Of Integer, Integer?)) CInt(kvp.Value))
        ' Used only when every row has a weighting, when it holds one entry per row.
        Dim completeWeightings As Integer() = filteredWeightings.Values.ToArray()
        Dim useDefaultWeighting As Boolean = randomDefaultWeightingCheckBox.Checked
        Dim defaultWeighting As Integer = CInt(randomDefaultWeightingSpinner.Value)
        Dim rng As New Random()
        ' All one million draws run in this click handler on the UI thread, so the form does not
        ' respond until they finish.
        Const iterations As Integer = 1000000

        For i As Integer = 1 To iterations

            Dim number As Integer = GetRandomNumber(rng, useMinValue, minValue, maxValue, allWeightingsProvided, filteredWeightings, completeWeightings, useDefaultWeighting, defaultWeighting)

            occurrences(number) += 1

        Next

        For Each row As DataGridViewRow In randomDataGridView.Rows

            Dim value As Integer = row.Cells(ValueColumn.Index).Value
            Dim occur As Integer = occurrences(value)

            row.Cells(OccurrencesColumn.Index).Value = occur
            ' Each count is shown as a percentage of the one million draws, to be read against the
            ' weighting percentage column.
            row.Cells(OccurrencesPercentColumn.Index).Value = occur.AsPercentageOf(iterations)

        Next

    End Sub

    Private Sub randomDataGridView_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles randomDataGridView.CellValidating

        Dim weightingInteger As Integer

        ' A blank weighting is allowed; anything else must parse as an integer of 0 or more.
        ' Setting Cancel keeps the user in the cell until the entry is fixed.
        If e.ColumnIndex = WeightingColumn.Index AndAlso Not String.IsNullOrEmpty(Convert.ToString(e.FormattedValue)) AndAlso (Not Integer.TryParse(e.FormattedValue.ToString(), weightingInteger) OrElse weightingInteger < 0) Then

            e.Cancel = True
            MessageBox.Show("Please enter a non-negative integer.", "Invalid Weighting", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    ''' <summary>
    ''' After validation the cell can still hold the typed text as a string; storing it as Int32
    ''' means later CInt reads and sums see a number. TryCast gives Nothing for values that are not
    ''' strings, so integers already in the cell are left alone.
    ''' </summary>
    Private Sub randomDataGridView_CellValidated(sender As Object, e As DataGridViewCellEventArgs) Handles randomDataGridView.CellValidated

        If e.ColumnIndex = WeightingColumn.Index Then

            Dim cell As DataGridViewCell = randomDataGridView(e.ColumnIndex, e.RowIndex)
            Dim unconvertedValue As Object = cell.Value

            If Not String.IsNullOrEmpty(TryCast(unconvertedValue, String)) Then

                cell.Value = Convert.ToInt32(unconvertedValue)

            End If

        End If

    End Sub

    Private Sub randomDataGridView_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles randomDataGridView.CellValueChanged

        If randomIgnoreCellValueChanged Then

            Exit Sub

        End If

        If e.ColumnIndex = WeightingColumn.Index Then

            ' Any weighting edit changes the total, so every row's percentage is recomputed, with
            ' blanks counted at the default weighting.
            Dim total As Integer = randomDataGridView.Rows.Cast(Of DataGridViewRow)().Sum(AddressOf GetWeightingForRow)

            For Each row As DataGridViewRow In randomDataGridView.Rows

                Dim weighting As Integer = GetWeightingForRow(row)

                row.Cells(WeightingPercentColumn.Index).Value = weighting.AsPercentageOf(total)

            Next

        End If

    End Sub

#End Region

#Region "String"

    ''' <summary>
    ''' Seeds sample text and lists every culture by display name for the title-case culture choice.
    ''' </summary>
    Private Sub InitStringPage()

        stringSubstringSourceTextBox.Text = "abcdefghijklmnopqrstuvwxyz"

        stringTitleCaseInputTextBox.Text = "the QUICK brown Fox jUmPeD OvEr the lazy d0g"
        stringTitleCaseCultureComboBox.DisplayMember = "DisplayName"
        stringTitleCaseCultureComboBox.DataSource = CultureInfo.GetCultures(CultureTypes.AllCultures)

    End Sub

#Region "ToTitle"

    Private Sub stringTitleCaseCurrentButton_Click(sender As Object, e As EventArgs) Handles stringTitleCaseCurrentButton.Click

        ' The acronyms checkbox selects the ToTitle overload that takes True; this button uses no
        ' culture argument, while the two below pass the chosen culture or the invariant culture.
        stringTitleCaseOutputTextBox.Text = If(stringTitleCaseAcronymsCheckBox.Checked, stringTitleCaseInputTextBox.Text.ToTitle(True), stringTitleCaseInputTextBox.Text.ToTitle())

    End Sub

    Private Sub stringTitleCaseSelectedButton_Click(sender As Object, e As EventArgs) Handles stringTitleCaseSelectedButton.Click

        ' DirectCast is valid because the combo box is bound to the CultureInfo array from
        ' InitStringPage.
        Dim selectedCulture As CultureInfo = DirectCast(stringTitleCaseCultureComboBox.SelectedItem, CultureInfo)

        stringTitleCaseOutputTextBox.Text = If(stringTitleCaseAcronymsCheckBox.Checked, stringTitleCaseInputTextBox.Text.ToTitle(selectedCulture, True), stringTitleCaseInputTextBox.Text.ToTitle(selectedCulture))

    End Sub

    Private Sub stringTitleCaseInvariantButton_Click(sender As Object, e As EventArgs) Handles stringTitleCaseInvariantButton.Click

        stringTitleCaseOutputTextBox.Text = If(stringTitleCaseAcronymsCheckBox.Checked, stringTitleCaseInputTextBox.Text.ToTitle(CultureInfo.InvariantCulture, True), stringTitleCaseInputTextBox.Text.ToTitle(CultureInfo.InvariantCulture))

    End Sub

#End Region

#Region "SubstringsByLength"

    Private Sub stringSubstringByLengthButton_Click(sender As Object, e As EventArgs) Handles stringSubstringByLengthButton.Click

        Try

            ' The output list is bound to whatever SubstringsByLength returns for the spinner's
            ' length; any exception it throws is shown in a message box instead of ending the
            ' program.
            stringSubstringOutputListBox.DataSource = stringSubstringSourceTextBox.Text.SubstringsByLength(CInt(stringSubstringLengthSpinner.Value))

        Catch ex As Exception

            MessageBox.Show(ex.Message, "SubstringsByLength", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Private Sub stringSubstringsByCountButton_Click(sender As Object, e As EventArgs) Handles stringSubstringsByCountButton.Click

        Try

            ' Same as the length button but splits by count; errors are reported under the
            ' SubstringsByCount title.
            stringSubstringOutputListBox.DataSource = stringSubstringSourceTextBox.Text.SubstringsByCount(CInt(stringSubstringCountSpinner.Value))

        Catch ex As Exception

            MessageBox.Show(ex.Message, "SubstringsByCount", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

#End Region

#End Region

End Class
