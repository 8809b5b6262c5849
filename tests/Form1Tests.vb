' Forms share one display, so the tests run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests
    ' A 60 x 40 picture: the left half red, the right half blue.
    Private Shared Function MakeImageFile() As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".png")
        Using bmp As New Bitmap(60, 40)
            For y As Integer = 0 To 39
                For x As Integer = 0 To 59
                    bmp.SetPixel(x, y, If(x < 30, Color.Red, Color.Blue))
                Next
            Next
            bmp.Save(path, Imaging.ImageFormat.Png)
        End Using
        Return path
    End Function

    Private Shared Function FileDrop(ByVal path As String) As DragEventArgs
        Return New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {path}), 0, 0, 0, DragDropEffects.All, DragDropEffects.None)
    End Function

    ' Where the program saves the beads of the picture at path.
    Private Shared Function BeadFile(ByVal path As String) As String
        Return path.Substring(0, path.Length - 4) & "pnt.png"
    End Function

    Private Shared Function ShownFormWithDrop(ByVal path As String) As Global.zenreVex.Form1
        Dim form As New Global.zenreVex.Form1
        form.Show()
        DirectCast(form.PictureOrg, IDropTarget).OnDragDrop(FileDrop(path))
        Return form
    End Function

    <Fact>
    Public Sub DroppedFileIsShownWithItsPath()
        Dim path As String = MakeImageFile()
        Using form As New Global.zenreVex.Form1
            form.Show()
            form.PictureArt.Image = New Bitmap(1, 1)
            Dim target As IDropTarget = form.PictureOrg

            Dim enter As DragEventArgs = FileDrop(path)
            target.OnDragEnter(enter)
            Assert.Equal(DragDropEffects.Copy, enter.Effect)
            Dim text As New DragEventArgs(New DataObject(DataFormats.Text, "abc"), 0, 0, 0, DragDropEffects.All, DragDropEffects.Copy)
            target.OnDragEnter(text)
            Assert.Equal(DragDropEffects.None, text.Effect)

            target.OnDragDrop(FileDrop(path))
            Assert.Equal(New Size(60, 40), form.PictureOrg.Image.Size)
            Assert.Equal(path, form.TextBox1.Text)
            Assert.Null(form.PictureArt.Image)

            ' A file that is not an image changes nothing: the beads still go beside the picture.
            Dim notes As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".txt")
            IO.File.WriteAllText(notes, "not an image")
            target.OnDragDrop(FileDrop(notes))
            Assert.Equal(path, form.TextBox1.Text)
            form.XCNT.Text = "3"
            form.YCNT.Text = "2"
            form.BtnMakeArtImage.PerformClick()
            Assert.True(IO.File.Exists(BeadFile(path)))
            Assert.False(IO.File.Exists(BeadFile(notes)))
        End Using
    End Sub

    <Fact>
    Public Sub ClickSavesBeadImageBesideTheSource()
        Dim path As String = MakeImageFile()
        Dim saved As String = BeadFile(path)
        Using form As Global.zenreVex.Form1 = ShownFormWithDrop(path)
            form.XCNT.Text = "3"
            form.YCNT.Text = "2"
            form.BtnMakeArtImage.PerformClick()

            Assert.NotNull(form.PictureArt.Image)
            Using art As New Bitmap(saved)
                Assert.Equal(New Size(60, 40), art.Size)
                ' Cells are 20 x 20; the middle cell's top-left pixel is red though its centre is blue.
                Assert.Equal(Color.Red.ToArgb(), art.GetPixel(30, 10).ToArgb())
                Assert.Equal(Color.Blue.ToArgb(), art.GetPixel(50, 30).ToArgb())
                Assert.Equal(0, art.GetPixel(40, 20).A)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ClickWithEmptyOrTooLargeCountSavesNothing()
        Dim path As String = MakeImageFile()
        ' The clicks run as a task, so that one that never ends fails the test, and one that throws too.
        Dim clicks As Threading.Tasks.Task = Threading.Tasks.Task.Run(
            Sub()
                Using form As Global.zenreVex.Form1 = ShownFormWithDrop(path)
                    form.XCNT.Text = ""
                    form.BtnMakeArtImage.PerformClick()
                    ' 40 px in 100 rows rounds to a step of 0.
                    form.XCNT.Text = "3"
                    form.YCNT.Text = "100"
                    form.BtnMakeArtImage.PerformClick()
                End Using
            End Sub)
        Assert.True(clicks.Wait(10000))
        Assert.False(IO.File.Exists(BeadFile(path)))
    End Sub
End Class
