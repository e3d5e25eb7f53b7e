''' <summary>
''' Checks the image page's three copy buttons. A 30 by 20 picture is loaded into the source box.
''' Each button must then put an image of that size, in its own format, into the destination box,
''' and must leave that box empty while nothing is loaded.
''' </summary>
Public Class ImagePageTests
    Inherits FormTestBase

    Public Sub New()
        ShowPage("imageTabPage")
    End Sub

    Private Sub LoadSource()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".png")
        Using bitmap As New Bitmap(30, 20)
            bitmap.Save(path, ImageFormat.Png)
        End Using
        ' As the Load button does; the picture box loads the file in the background.
        Dim source As PictureBox = Find(Of PictureBox)("imageSourcePictureBox")
        Dim loaded As Boolean
        ' The loop below pumps messages so the load can finish and raise LoadCompleted, waiting up
        ' to ten seconds. If it times out, the later asserts fail instead.
        AddHandler source.LoadCompleted, Sub() loaded = True
        source.ImageLocation = path
        Dim timeout As Date = Date.Now.AddSeconds(10)
        While Not loaded AndAlso Date.Now < timeout
            Application.DoEvents()
        End While
        File.Delete(path)
    End Sub

    <Theory>
    <InlineData("imageCopyButton", "Png")>
    <InlineData("imageCopyBitmapButton", "Bmp")>
    <InlineData("imageCopyJpegButton", "Jpeg")>
    Public Sub CopyPutsTheSamePictureInTheDestination(buttonName As String, formatName As String)
        LoadSource()
        Click(buttonName)

        Dim copy As Image = Find(Of PictureBox)("imageDestinationPictureBox").Image
        Assert.Equal(New Size(30, 20), copy.Size)
        ' RawFormat names the encoding the copy actually holds.
        Assert.Equal(formatName, New ImageFormatConverter().ConvertToString(copy.RawFormat))
    End Sub

    <Fact>
    Public Sub CopyBeforeLoadLeavesTheDestinationEmpty()
        Click("imageCopyButton")
        Click("imageCopyBitmapButton")
        Click("imageCopyJpegButton")

        Assert.Null(Find(Of PictureBox)("imageDestinationPictureBox").Image)
    End Sub

End Class
