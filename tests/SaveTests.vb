''' <summary>
''' Tests the save buttons. Each folder dialog is answered with a fresh temporary folder, and the
''' slot is written there as CopyDream_Image1.jpg or CopyDream_Image2.jpg. An existing file makes
''' the window ask first, and answering No keeps it. An empty slot writes nothing, and a deleted
''' folder gives its own message.
''' </summary>
Public Class SaveTests
    Private Shared Function NewFolder() As String
        ' A random name under the temp path gives each test an empty folder of its own, so
        ' leftover files cannot affect the checks.
        Return IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
    End Function

    <Theory>
    <InlineData(1)>
    <InlineData(2)>
    Public Sub SaveSlotAsJpeg(ByVal slot As Integer)
        Run(Sub()
                Dim images = OpenImages()
                Dim folder = NewFolder()
                Dim box = If(slot = 1, images.PictureBox1, images.PictureBox2)
                box.Image = New Bitmap(64, 48)
                Dim shown = Click(If(slot = 1, images.BTsave1, images.BTsave2), folder)
                Assert.Equal({images.MSG7salvocomsucesso}, shown)
                ' Using releases the file lock that Image.FromFile holds until disposal.
                Using saved = Image.FromFile(IO.Path.Combine(folder, "CopyDream_Image" & slot & ".jpg"))
                    ' RawFormat checks the encoding actually written, not just the .jpg extension.
                    Assert.Equal(Imaging.ImageFormat.Jpeg, saved.RawFormat)
                    Assert.Equal(New Size(64, 48), saved.Size)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveOverExistingFileAsks()
        Run(Sub()
                Dim images = OpenImages()
                Dim folder = NewFolder()
                Dim file = IO.Path.Combine(folder, "CopyDream_Image1.jpg")
                ' The existing file holds plain text, so its content can show whether it was
                ' overwritten.
                IO.File.WriteAllText(file, "old")
                images.PictureBox1.Image = New Bitmap(64, 48)
                ' The folder string answers the folder dialog, and No answers the overwrite
                ' question that follows.
                Dim shown = Click(images.BTsave1, folder, DialogResult.No)
                Assert.Equal({images.MSG5sobrescreve}, shown)
                Assert.Equal("old", IO.File.ReadAllText(file))
                shown = Click(images.BTsave1, folder, DialogResult.Yes)
                Assert.Equal({images.MSG5sobrescreve, images.MSG7salvocomsucesso}, shown)
                Using saved = Image.FromFile(file)
                    Assert.Equal(New Size(64, 48), saved.Size)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveEmptySlotShowsMessage()
        Run(Sub()
                Dim images = OpenImages()
                Dim folder = NewFolder()
                Dim shown = Click(images.BTsave2, folder)
                Assert.Equal({images.MSG6erroaosalvar}, shown)
                ' No file in the folder shows that the empty slot was not written.
                Assert.Empty(IO.Directory.GetFiles(folder))
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveIntoMissingFolderShowsMessage()
        Run(Sub()
                Dim images = OpenImages()
                Dim folder = NewFolder()
                ' Deleting the new folder gives a path that is certain not to exist, which the
                ' folder dialog is still made to select.
                IO.Directory.Delete(folder)
                images.PictureBox1.Image = New Bitmap(64, 48)
                Dim shown = Click(images.BTsave1, folder)
                Assert.Equal({images.MSG2caminhonaoexiste}, shown)
            End Sub)
    End Sub
End Class
