''' <summary>
''' Tests the images window as a whole. It opens from the main window's button, and its texts follow
''' the PT menu item. Back hides it without discarding its pictures. Its two view combos set each
''' picture box's SizeMode, and a maximize is turned back to normal.
''' </summary>
Public Class WindowTests
    <Fact>
    Public Sub MainWindowButtonOpensImagesWindow()
        Run(Sub()
                Dim images = OpenImages()
                Assert.True(images.Visible)
                ' Opening the images window leaves the main window shown too.
                Assert.True(Forms.FRMprincipal.Visible)
                Assert.Equal("CopyDream - Copiar imagens - www.imagetools.example", images.Text)
            End Sub)
    End Sub

    ''' <summary>
    ''' Each row gives the PT state, then the expected Back text, the fourth view entry, the first
    ''' view entry and the empty-paste message.
    ''' </summary>
    <Theory>
    <InlineData(True, "Voltar", "2. Esticar", "EXIBIÇÃO", "Nada foi colado porque o conteúdo da área de transferência do Windows está vazio ou seu conteúdo não é uma imagem.")>
    <InlineData(False, "Back", "2. Stretch", "VIEW", "Nothing was pasted because the Windows Clipboard content is empty or the content is not a image.")>
    Public Sub ImagesWindowFollowsPTMenuItem(ByVal portuguese As Boolean, ByVal back As String, ByVal stretch As String, ByVal header As String, ByVal nothingPasted As String)
        Run(Sub()
                Dim images = OpenImages(portuguese)
                Assert.Equal(If(portuguese, "CopyDream - Copiar imagens - www.imagetools.example", "CopyDream - Copy images - www.imagetools.example"), images.Text)
                Assert.Equal(back, images.BTcloseimages.Text)
                ' Entry 0 of a view combo is its header rather than a mode.
                Assert.Equal(header, images.CBvisualiza2.Items(0))
                Assert.Equal(stretch, images.CBvisualiza1.Items(3))
                Assert.Equal(nothingPasted, images.MSG9nadafoicolado)
            End Sub)
    End Sub

    <Fact>
    Public Sub BackHidesImagesWindowAndKeepsPictures()
        Run(Sub()
                Dim images = OpenImages()
                Dim picture As New Bitmap(30, 20)
                images.PictureBox2.Image = picture
                ' Hiding the main window first means its reappearance can only come from Back.
                Forms.FRMprincipal.Hide()
                images.BTcloseimages.PerformClick()
                Assert.False(images.Visible)
                Assert.True(Forms.FRMprincipal.Visible)
                Forms.FRMprincipal.BTmimages.PerformClick()
                ' Assert.Same checks that the same Bitmap object is still there, which shows the
                ' hidden window was reused rather than rebuilt.
                Assert.Same(picture, Forms.FRMmimages.PictureBox2.Image)
            End Sub)
    End Sub

    <Fact>
    Public Sub ViewModeCombosSetSizeMode()
        Run(Sub()
                Dim images = OpenImages()
                ' The array is indexed by combo entry: 0 to 2 give Normal, 3 Stretch, 4 Zoom and 5
                ' CenterImage. For example, selecting entry 3 must set StretchImage.
                Dim expected = {PictureBoxSizeMode.Normal, PictureBoxSizeMode.Normal, PictureBoxSizeMode.Normal, PictureBoxSizeMode.StretchImage, PictureBoxSizeMode.Zoom, PictureBoxSizeMode.CenterImage}
                For Each slot In {Tuple.Create(images.CBvisualiza1, images.PictureBox1), Tuple.Create(images.CBvisualiza2, images.PictureBox2)}
                    ' The order alternates between mode and non-mode entries. So each step changes
                    ' the selection, and choosing entry 0 right after entry 3 must reset
                    ' StretchImage to Normal.
                    For Each index In {3, 0, 4, 1, 5, 2}
                        slot.Item1.SelectedIndex = index
                        Assert.Equal(expected(index), slot.Item2.SizeMode)
                    Next
                Next
            End Sub)
    End Sub

    ''' <summary>
    ''' Under Mono on X11 this fixed window cannot be maximized (no window manager here, and one
    ''' refuses a fixed-size window), so the state is set before the window is shown and a size
    ''' change raises SizeChanged, as a maximize does.
    ''' </summary>
    <Fact>
    Public Sub MaximizeIsUndone()
        Run(Sub()
                ' The default instance is used without OpenImages, so its state can be set before
                ' the window is first shown.
                Dim images = Forms.FRMmimages
                images.WindowState = FormWindowState.Maximized
                images.Width += 10
                ' WindowState is read straight after the resize, so the reset has to happen while
                ' the size change is being handled.
                Assert.Equal(FormWindowState.Normal, images.WindowState)
            End Sub)
    End Sub
End Class
