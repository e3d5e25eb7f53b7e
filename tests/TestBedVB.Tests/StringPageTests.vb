''' <summary>
''' Checks the string page's substring splitter and title-case converter. No page is shown up front;
''' each test shows the outer string tab and then the inner tab that holds its controls.
''' </summary>
Public Class StringPageTests
    Inherits FormTestBase

    Private Function Substrings() As String()
        Return Find(Of ListBox)("stringSubstringOutputListBox").Items.Cast(Of String)().ToArray()
    End Function

    <Fact>
    Public Sub SubstringsFillTheList()
        ShowPage("stringTabPage", "stringSubstringTabPage")
        Find(Of NumericUpDown)("stringSubstringLengthSpinner").Value = 10
        Find(Of NumericUpDown)("stringSubstringCountSpinner").Value = 4

        Click("stringSubstringByLengthButton")
        ' Splitting the 26 letters every 10 leaves 6 for the last piece. Split into 4, the 2
        ' letters left over from 24 go one each to the first two pieces.
        Assert.Equal({"abcdefghij", "klmnopqrst", "uvwxyz"}, Substrings())
        Click("stringSubstringsByCountButton")
        Assert.Equal({"abcdefg", "hijklmn", "opqrst", "uvwxyz"}, Substrings())
    End Sub

    <Theory>
    <InlineData("stringTitleCaseCurrentButton", False, "İstanbul NASA")>
    <InlineData("stringTitleCaseCurrentButton", True, "İstanbul Nasa")>
    <InlineData("stringTitleCaseSelectedButton", False, "İstanbul NASA")>
    <InlineData("stringTitleCaseSelectedButton", True, "İstanbul Nasa")>
    <InlineData("stringTitleCaseInvariantButton", False, "Istanbul NASA")>
    <InlineData("stringTitleCaseInvariantButton", True, "Istanbul Nasa")>
    Public Sub TitleCaseFollowsTheCulture(buttonName As String, convertAcronyms As Boolean, expected As String)
        ShowPage("stringTabPage", "stringOtherTabPage")
        ' Turkish casing capitalises i as İ, while invariant casing gives I. With the acronym box
        ' clear, the all-capital NASA is left as it is.
        Find(Of TextBox)("stringTitleCaseInputTextBox").Text = "istanbul NASA"
        Find(Of CheckBox)("stringTitleCaseAcronymsCheckBox").Checked = convertAcronyms
        Dim cultures As ComboBox = Find(Of ComboBox)("stringTitleCaseCultureComboBox")
        cultures.SelectedItem = cultures.Items.Cast(Of CultureInfo)().Single(Function(c) c.Name = "tr-TR")

        ' The current culture is Turkish only for the Current button, so each button shows its own.
        Dim current As CultureInfo = Thread.CurrentThread.CurrentCulture
        ' Selected and Invariant run under invariant culture, so a dotted İ can only come from the
        ' culture chosen in the combo box.
        Thread.CurrentThread.CurrentCulture = If(buttonName = "stringTitleCaseCurrentButton", cultures.SelectedItem, CultureInfo.InvariantCulture)
        Try
            Click(buttonName)
        Finally
            Thread.CurrentThread.CurrentCulture = current
        End Try

        Assert.Equal(expected, Find(Of TextBox)("stringTitleCaseOutputTextBox").Text)
    End Sub

End Class
