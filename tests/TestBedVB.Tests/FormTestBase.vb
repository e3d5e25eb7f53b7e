' The forms of all tests share one X display, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Shows a real Form1 for each test and finds its controls by name, as a user sees them.
''' </summary>
Public MustInherit Class FormTestBase
    Implements IDisposable

    Protected ReadOnly form As New Form1()

    Protected Sub New()
        form.Show()
        Application.DoEvents()
    End Sub

    Protected Function Find(Of T As Control)(name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>Under Mono a button on a hidden tab page ignores PerformClick, so its page is shown first.</summary>
    Protected Sub ShowPage(ParamArray pageNames As String())
        For Each pageName As String In pageNames
            Dim page As TabPage = Find(Of TabPage)(pageName)
            DirectCast(page.Parent, TabControl).SelectedTab = page
        Next
        Application.DoEvents()
    End Sub

    Protected Sub Click(buttonName As String)
        Find(Of Button)(buttonName).PerformClick()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
        form.Dispose()
    End Sub

End Class
