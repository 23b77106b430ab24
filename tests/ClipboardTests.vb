''' <summary>
''' Tests each slot's paste and copy buttons against the X clipboard, which Offer fills and Read
''' inspects through xclip, as another program would.
''' </summary>
Public Class ClipboardTests
    <Theory>
    <InlineData(1)>
    <InlineData(2)>
    Public Sub PastePictureFromClipboard(ByVal slot As Integer)
        Run(Sub()
                Dim images = OpenImages()
                Offer(New Bitmap(800, 400))
                ' An empty list means no message box opened, so the paste succeeded silently.
                Assert.Empty(Click(If(slot = 1, images.BTcolaimage1, images.BTcolaimage2)))
                Assert.Equal(New Size(800, 400), If(slot = 1, images.PictureBox1, images.PictureBox2).Image.Size)
                Assert.Equal("Imagem " & slot & " - Tamanho: 800 x 400 pixels.", If(slot = 1, images.LBimage1, images.LBimage2).Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub PasteWithoutPictureShowsMessage()
        Run(Sub()
                Dim images = OpenImages()
                ' Offering Nothing leaves empty UTF8_STRING text, so the clipboard lists no
                ' image/png target.
                Offer(Nothing)
                Assert.Equal({images.MSG9nadafoicolado}, Click(images.BTcolaimage1))
                Assert.Null(images.PictureBox1.Image)
                Assert.Equal("Imagem 1:", images.LBimage1.Text)
            End Sub)
    End Sub

    <Theory>
    <InlineData(1)>
    <InlineData(2)>
    Public Sub CopyPictureToClipboard(ByVal slot As Integer)
        Run(Sub()
                Dim images = OpenImages()
                ' Starting from a text-only clipboard means the PNG read below can only have come
                ' from the copy button.
                Offer(Nothing)
                Dim box = If(slot = 1, images.PictureBox1, images.PictureBox2)
                box.Image = New Bitmap(70, 50)
                Assert.Equal({images.MSG11copiado}, Click(If(slot = 1, images.BTcopyimage1, images.BTcopyimage2)))
                Assert.Equal(New Size(70, 50), New Bitmap(Read("image/png")).Size)
            End Sub)
    End Sub

    <Fact>
    Public Sub CopyEmptySlotShowsMessage()
        Run(Sub()
                Dim images = OpenImages()
                ' A fresh window has no picture in slot 2, because each Run thread gets new
                ' default forms.
                Assert.Equal({images.MSG4picturevazio}, Click(images.BTcopyimage2))
            End Sub)
    End Sub
End Class
