''' <summary>
''' Tests the two paste-from-address buttons for each slot. A readable GIF path fills the chosen
''' slot and its label, while a missing path gives an error message and leaves the slot empty. In
''' both cases, the typed address stays on the clipboard as UTF8_STRING.
''' </summary>
Public Class AddressTests
    <Theory>
    <InlineData(1)>
    <InlineData(2)>
    Public Sub PastePictureFromAddress(ByVal slot As Integer)
        Run(Sub()
                Dim images = OpenImages()
                ' GetTempFileName creates an empty file, and the next line overwrites it with a
                ' 120 x 90 GIF.
                Dim address = IO.Path.GetTempFileName()
                Call New Bitmap(120, 90).Save(address, Imaging.ImageFormat.Gif)
                ' The first box is a message box answered OK, and the second is the input box that
                ' gets the address typed in.
                Assert.Equal({images.MSG12extensoesimagens, images.MSG10informaurl}, Click(If(slot = 1, images.BTcolaurl1, images.BTcolaurl2), DialogResult.OK, address))
                Assert.Equal(New Size(120, 90), If(slot = 1, images.PictureBox1, images.PictureBox2).Image.Size)
                Assert.Equal("Imagem " & slot & " - Tamanho: 120 x 90 pixels.", If(slot = 1, images.LBimage1, images.LBimage2).Text)
                ' The window puts the typed address on the clipboard as text, whether or not the
                ' paste worked.
                Assert.Equal(address, New IO.StreamReader(Read("UTF8_STRING")).ReadToEnd())
            End Sub)
    End Sub

    <Fact>
    Public Sub BadAddressShowsMessageAndKeepsAddress()
        Run(Sub()
                Dim images = OpenImages()
                Dim address = "/nonexistent/picture.gif"
                Assert.Equal({images.MSG12extensoesimagens, images.MSG10informaurl, images.MSG8erroaocolar}, Click(images.BTcolaurl1, DialogResult.OK, address))
                Assert.Null(images.PictureBox1.Image)
                Assert.Equal(address, New IO.StreamReader(Read("UTF8_STRING")).ReadToEnd())
            End Sub)
    End Sub
End Class
