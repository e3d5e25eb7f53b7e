''' <summary>
''' Checks the list editor on the enumerable page, which starts with One to Ten in order. The Add
''' button tracks the text box, Delete and the move buttons act on the selection, and Randomize and
''' Sort reorder the items. Each test gets a new form, so every test starts from the same list.
''' </summary>
Public Class EnumerablePageTests
    Inherits FormTestBase

    Private ReadOnly items As ListBox

    Public Sub New()
        ShowPage("enumerableTabPage")
        items = Find(Of ListBox)("enumerableRandomizeItemsListBox")
    End Sub

    ''' <summary>
    ''' Reads the items as strings so that whole lists can be compared in order.
    ''' </summary>
    Private Function ItemTexts() As String()
        Return items.Items.Cast(Of String)().ToArray()
    End Function

    <Fact>
    Public Sub AddIsEnabledOnlyWithText()
        Dim text As TextBox = Find(Of TextBox)("enumerableRandomizeItemTextBox")
        Dim add As Button = Find(Of Button)("enumerableRandomizeAddButton")

        Assert.False(add.Enabled)
        text.Text = "Eleven"
        Assert.True(add.Enabled)
        Click("enumerableRandomizeAddButton")
        Assert.Equal("Eleven", ItemTexts().Last())
        text.Text = ""
        Assert.False(add.Enabled)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSelectedItem()
        ' Index 2 holds Three, so the list closes up without it.
        items.SelectedIndex = 2
        Click("enumerableRandomizeDeleteButton")
        Assert.Equal({"One", "Two", "Four", "Five", "Six", "Seven", "Eight", "Nine", "Ten"}, ItemTexts())
    End Sub

    <Fact>
    Public Sub MoveUpAndMoveDownKeepTheItemSelected()
        Dim moveUp As Button = Find(Of Button)("enumerableRandomizeMoveUpButton")
        Dim moveDown As Button = Find(Of Button)("enumerableRandomizeMoveDownButton")

        ' With nothing selected the buttons do nothing.
        Click("enumerableRandomizeMoveUpButton")
        Click("enumerableRandomizeMoveDownButton")
        Assert.Equal("One", items.Items(0))

        ' Three moves to index 1 and then to index 0; at the top, Move Up turns off.
        items.SelectedIndex = 2
        Click("enumerableRandomizeMoveUpButton")
        Assert.Equal({"One", "Three", "Two"}, ItemTexts().Take(3))
        Assert.Equal("Three", items.SelectedItem)
        Click("enumerableRandomizeMoveUpButton")
        Assert.Equal(0, items.SelectedIndex)
        Assert.False(moveUp.Enabled)
        Assert.True(moveDown.Enabled)

        ' Index 8 holds Nine; moving it to the last place turns Move Down off.
        items.SelectedIndex = 8
        Click("enumerableRandomizeMoveDownButton")
        Assert.Equal({"Ten", "Nine"}, ItemTexts().Skip(8))
        Assert.Equal("Nine", items.SelectedItem)
        Assert.False(moveDown.Enabled)
        Assert.True(moveUp.Enabled)
    End Sub

    <Fact>
    Public Sub RandomizeKeepsTheSameItems()
        Dim before As String() = ItemTexts()
        Click("enumerableRandomizeRandomizeButton")
        ' Sorting both sides compares the items as a multiset, since the shuffled order can't be
        ' predicted.
        Assert.Equal(before.OrderBy(Function(s) s), ItemTexts().OrderBy(Function(s) s))
    End Sub

    <Fact>
    Public Sub SortOrdersAlphabetically()
        Click("enumerableRandomizeSortButton")
        ' The names are ordered by spelling, not by the numbers they spell.
        Assert.Equal({"Eight", "Five", "Four", "Nine", "One", "Seven", "Six", "Ten", "Three", "Two"}, ItemTexts())
    End Sub

End Class
