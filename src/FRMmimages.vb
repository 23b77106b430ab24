''' <summary>
''' Lets the user fill two image slots, each a panel with a picture box, a view combo box, a label
''' and four buttons, and every slot 2 handler repeats its slot 1 twin with the other controls. Load
''' reads the language check on the main form and fills the captions, the combo items and the
''' message fields that the later handlers show through MsgBox. Pasting takes a Bitmap from the
''' clipboard, scales the picture box to the panel width and writes the pixel size into the label,
''' while copying puts the box image back on the clipboard. The URL buttons point the picture box at
''' a typed address, send its image through the clipboard to reuse the paste steps, then leave the
''' URL text on the clipboard. Saving asks for a folder, joins it with a fixed file name, rebuilds
''' the path messages and writes a JPEG, asking before it overwrites; the back button shows the main
''' form and hides this one.
''' </summary>
Public Class FRMmimages
    ''' <summary>
    ''' Message texts set at load in the chosen language and read by the handlers. MSG5 and MSG7
    ''' embed a file path, so the save handlers rebuild those two, with MSG6, once a folder is
    ''' known. Both slots share these fields.
    ''' </summary>
    Public MSG1qualcaminho, MSG2caminhonaoexiste, MSG3erroaocopiar, MSG4picturevazio, MSG5sobrescreve, MSG6erroaosalvar, MSG7salvocomsucesso, MSG8erroaocolar, MSG9nadafoicolado, MSG10informaurl, MSG11copiado, MSG12extensoesimagens As String
    ''' <summary>
    ''' Per slot: PATH holds the folder from the dialog, FILE the fixed name with a leading
    ''' separator, and FULLPATH their concatenation. urlbackup keeps the last typed address for both
    ''' URL handlers, so the clipboard can be set back to that text after it has carried the image.
    ''' </summary>
    Public PATH1, FILE1, FULLPATH1, PATH2, FILE2, FULLPATH2, urlbackup As String

    Private Sub FRMmimages_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CenterToScreen() 'centraliza na tela quando abrir o formulário

        'Acerta a janela para exibição acertdas em todos os lugares:
        CBvisualiza1.SelectedIndex = 1
        ' Setting SelectedIndex raises SelectedIndexChanged, so both boxes start through the Case
        ' Else branch in Normal mode. Index 1 is not one of the four view entries handled by the
        ' Select Case.
        CBvisualiza2.SelectedIndex = 1

        'Verifica o idioma e acerta os controles do formulário
        If FRMprincipal.PTToolStripMenuItem.Checked = True Then
            'PORTUGUES
            Me.BTcolaimage1.Text = "Colar da área de transferência"
            Me.BTcopyimage1.Text = "Copiar para a área de transferência"
            Me.BTsave1.Text = "Salvar em arquivo"
            Me.BTcolaurl1.Text = "Colar de uma imagem da Internet"
            Me.LBimage1.Text = "Imagem 1:"

            Me.BTcolaimage2.Text = "Colar da área de transferência"
            Me.BTcopyimage2.Text = "Copiar para a área de transferência"
            Me.BTsave2.Text = "Salvar em arquivo"
            Me.BTcolaurl2.Text = "Colar de uma imagem da Internet"
            Me.LBimage2.Text = "Imagem 2:"

            Me.BTcloseimages.Text = "Voltar"
            Me.Text = "CopyDream - Copiar imagens - www.imagetools.example"
            ' Items are replaced in place by index, so the designer must already supply at least
            ' six items per combo box. Indexes 2 to 5 must stay in step with the Select Case in
            ' the SelectedIndexChanged handlers (2 Normal, 3 Stretch, 4 Zoom, 5 Center).
            Me.CBvisualiza1.Items(0) = "EXIBIÇÃO"
            Me.CBvisualiza1.Items(2) = "1. Normal"
            Me.CBvisualiza1.Items(3) = "2. Esticar"
            Me.CBvisualiza1.Items(4) = "3. Ajustar"
            Me.CBvisualiza1.Items(5) = "4. Centro"
            Me.CBvisualiza2.Items(0) = "EXIBIÇÃO"
            Me.CBvisualiza2.Items(2) = "1. Normal"
            Me.CBvisualiza2.Items(3) = "2. Esticar"
            Me.CBvisualiza2.Items(4) = "3. Ajustar"
            Me.CBvisualiza2.Items(5) = "4. Centro"
            MSG1qualcaminho = "Qual o caminho da pasta onde o arquivo de imagem será salvo?"
            MSG2caminhonaoexiste = "O caminho de pasta informado não existe ou não está acessível. Por favor, clique novamente no botão Salvar e digite outro caminho."
            MSG3erroaocopiar = "Ocorreu um erro ao tentar copiar a imagem para a área de transferência do Windows. Por favor, tente novamente."
            MSG4picturevazio = "Nada foi copiado porque a 'caixa de imagem' está vazia."
            ' FULLPATH1 is concatenated at this moment, so the text carries whatever the field
            ' holds at load; BTsave1 and BTsave2 build this message again with the chosen path
            ' before showing it.
            MSG5sobrescreve = "O arquivo abaixo já existe. Deseja sobrescrevê-lo?" & vbNewLine & vbNewLine & FULLPATH1
            MSG6erroaosalvar = "Ocorreu um erro ao tentar salvar o arquivo. Por favor, tente novamente. Se o erro persistir, tente salvar em outra pasta."
            MSG7salvocomsucesso = "Arquivo de imagem salvo com sucesso no caminho abaixo:" & vbNewLine & vbNewLine & FULLPATH1
            MSG8erroaocolar = "Ocorreu um erro ao tentar colar a imagem na 'caixa de imagem'. Por favor tente novamente. Se o erro persistir, copie novamente ou tente com outra imagem."
            MSG9nadafoicolado = "Nada foi colado porque o conteúdo da área de transferência do Windows está vazio ou seu conteúdo não é uma imagem."
            ' The prefix note and the extension note in MSG12 only inform the user; the URL
            ' handlers check neither.
            MSG10informaurl = "Informe o caminho da imagem na Internet (URL/link):" & vbNewLine & vbNewLine & "Obs.: O endereço deve começar com  http://"
            MSG11copiado = "A imagem foi copiada para a área de transferência."
            MSG12extensoesimagens = "Só serão aceitas imagens com extensão JPG, GIF ou PNG."
            '-------------------------------------------------------------------------------------------------------
        Else
            'INGLÊS
            Me.BTcolaimage1.Text = "Paste from clipboard"
            Me.BTcopyimage1.Text = "Copy to clipboard"
            Me.BTsave1.Text = "Save to file"
            Me.BTcolaurl1.Text = "Paste from Internet"
            Me.LBimage1.Text = "Image 1:"

            Me.BTcolaimage2.Text = "Paste from clipboard"
            Me.BTcopyimage2.Text = "Copy to clipboard"
            Me.BTsave2.Text = "Save to file"
            Me.BTcolaurl2.Text = "Paste from Internet"
            Me.LBimage2.Text = "Image 2:"

            Me.BTcloseimages.Text = "Back"
            Me.Text = "CopyDream - Copy images - www.imagetools.example"
            Me.CBvisualiza1.Items(0) = "VIEW"
            Me.CBvisualiza1.Items(2) = "1. Normal"
            Me.CBvisualiza1.Items(3) = "2. Stretch"
            Me.CBvisualiza1.Items(4) = "3. Zoom"
            Me.CBvisualiza1.Items(5) = "4. Center"
            Me.CBvisualiza2.Items(0) = "VIEW"
            Me.CBvisualiza2.Items(2) = "1. Normal"
            Me.CBvisualiza2.Items(3) = "2. Stretch"
            Me.CBvisualiza2.Items(4) = "3. Zoom"
            Me.CBvisualiza2.Items(5) = "4. Center"
            MSG1qualcaminho = "Please type the path of the folder where the image file will be saved:"
            MSG2caminhonaoexiste = "The path you typed do not exists or have denied access. Please click on 'Save' again and type another path."
            MSG3erroaocopiar = "An error occourred. Please try paste again."
            MSG4picturevazio = "Nothing was copied because the 'picture box' is empty."
            MSG5sobrescreve = "The file below already exists. Do you want to overwrite?" & vbNewLine & vbNewLine & FULLPATH1
            MSG6erroaosalvar = "An error occourred. Please try again. If the error persists, try to save on another folder."
            MSG7salvocomsucesso = "Image file succesfully saved on the path below:" & vbNewLine & vbNewLine & FULLPATH1
            MSG8erroaocolar = "An error occourred. Please try to copy again or try to copy another image."
            MSG9nadafoicolado = "Nothing was pasted because the Windows Clipboard content is empty or the content is not a image."
            MSG10informaurl = "Type the path of the image from Internet (URL/link):" & vbNewLine & vbNewLine & "Obs.: The url must begin with  http://"
            MSG11copiado = "The image was successfully copied to the clipboard."
            MSG12extensoesimagens = "Will be accepted only JPG, GIF or PNG."
        End If
    End Sub

    Private Sub BTcolaimage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTcolaimage1.Click
        Try
            ' Two checks guard the read. When the clipboard holds an image that is not offered as
            ' a Bitmap, the inner If is skipped and no message is shown.
            If (Clipboard.ContainsImage()) Then
                Dim ido As IDataObject = Clipboard.GetDataObject
                If (ido.GetDataPresent(GetType(Bitmap))) Then
                    Dim imagem As Bitmap = CType(ido.GetData(GetType(Bitmap)), Bitmap)
                    ' AutoScroll lets the panel scroll when the picture box grows beyond its
                    ' client area.
                    Me.Panel1.AutoScroll = True
                    Me.PictureBox1.SizeMode = PictureBoxSizeMode.AutoSize
                    ' Height follows the panel width at the image's aspect ratio. For example, a
                    ' 1000 x 750 image in a panel 420 wide gives 750 * 420 / 1000 = 315. The
                    ' division is floating point and the result is converted to an Integer on
                    ' assignment; a Bitmap always has a nonzero width.
                    Me.PictureBox1.Height = (imagem.Height * Me.Panel1.ClientSize.Width / imagem.Width)
                    Me.PictureBox1.Width = Me.Panel1.ClientSize.Width
                    ' The test uses the image's own pixel height, not the scaled height above. For
                    ' example, with a panel 420 wide and a 17 pixel scroll bar, the box becomes
                    ' 403 wide.
                    If Me.Panel1.ClientSize.Height > imagem.Height Then
                        Me.PictureBox1.Width -= SystemInformation.VerticalScrollBarWidth
                    End If
                    ' The image is assigned after the sizing steps, and the label below reads its
                    ' size from this Image.
                    Me.PictureBox1.Image = imagem
                    If (FRMprincipal.PTToolStripMenuItem.Checked = True) Then
                        ' Shows the image's own pixel size, not the box size, in the language the
                        ' main form currently has checked.
                        LBimage1.Text = "Imagem 1 - Tamanho: " & PictureBox1.Image.Size.Width.ToString & " x " & PictureBox1.Image.Size.Height.ToString & " pixels."
                    Else
                        LBimage1.Text = "Image 1 - Size: " & PictureBox1.Image.Size.Width.ToString & " x " & PictureBox1.Image.Size.Height.ToString & " pixels."
                    End If
                End If
            Else
                MsgBox(Me.MSG9nadafoicolado, vbExclamation)
            End If
        Catch
            ' Any exception from reading or converting the clipboard data, or from sizing the box,
            ' ends here with the paste error text.
            MsgBox(Me.MSG8erroaocolar, vbExclamation)
        End Try
    End Sub

    Private Sub BTcopyimage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTcopyimage1.Click
        Try
            ' An empty box is reported instead of clearing the clipboard, so the clipboard keeps
            ' its old content.
            If (Me.PictureBox1.Image Is Nothing) Then
                MsgBox(Me.MSG4picturevazio, vbExclamation)
            Else
                ' Clear first, so the clipboard holds only the image; the one-argument
                ' SetDataObject leaves the data available only while the application runs.
                Clipboard.Clear()
                Clipboard.SetDataObject(Me.PictureBox1.Image)
                MsgBox(Me.MSG11copiado, vbInformation)
            End If
        Catch
            ' Failures of Clear or SetDataObject, for example when another process holds the
            ' clipboard, end here.
            MsgBox(Me.MSG3erroaocopiar, vbExclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as BTcolaimage1_Click, applied to Panel2, PictureBox2 and LBimage2.
    ''' </summary>
    Private Sub BTcolaimage2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTcolaimage2.Click
        Try
            If (Clipboard.ContainsImage()) Then
                Dim ido As IDataObject = Clipboard.GetDataObject
                If (ido.GetDataPresent(GetType(Bitmap))) Then
                    Dim imagem As Bitmap = CType(ido.GetData(GetType(Bitmap)), Bitmap)
                    Me.Panel2.AutoScroll = True
                    Me.PictureBox2.SizeMode = PictureBoxSizeMode.AutoSize
                    Me.PictureBox2.Height = (imagem.Height * Me.Panel2.ClientSize.Width / imagem.Width)
                    Me.PictureBox2.Width = Me.Panel2.ClientSize.Width
                    If Me.Panel2.ClientSize.Height > imagem.Height Then
                        Me.PictureBox2.Width -= SystemInformation.VerticalScrollBarWidth
                    End If
                    Me.PictureBox2.Image = imagem
                    If (FRMprincipal.PTToolStripMenuItem.Checked = True) Then
                        LBimage2.Text = "Imagem 2 - Tamanho: " & PictureBox2.Image.Size.Width.ToString & " x " & PictureBox2.Image.Size.Height.ToString & " pixels."
                    Else
                        LBimage2.Text = "Image 2 - Size: " & PictureBox2.Image.Size.Width.ToString & " x " & PictureBox2.Image.Size.Height.ToString & " pixels."
                    End If
                End If
            Else
                MsgBox(Me.MSG9nadafoicolado, vbExclamation)
            End If
        Catch
            MsgBox(Me.MSG8erroaocolar, vbExclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Same as BTcopyimage1_Click for PictureBox2, with the same shared messages.
    ''' </summary>
    Private Sub BTcopyimage2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTcopyimage2.Click
        Try
            If (Me.PictureBox2.Image Is Nothing) Then
                MsgBox(Me.MSG4picturevazio, vbExclamation)
            Else
                Clipboard.Clear()
                Clipboard.SetDataObject(Me.PictureBox2.Image)
                MsgBox(Me.MSG11copiado, vbInformation)
            End If
        Catch
            MsgBox(Me.MSG3erroaocopiar, vbExclamation)
        End Try
    End Sub

    ''' <summary>
    ''' The clipboard is the bridge here: the loaded image is copied onto it, read back as a Bitmap
    ''' through the same steps as a plain paste, and then replaced by the URL text on every exit
    ''' path where the address is not empty.
    ''' </summary>
    Private Sub BTcolaurl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTcolaurl1.Click
        Try
            MsgBox(MSG12extensoesimagens, vbInformation)
            ' InputBox returns an empty string when the user cancels, and the clipboard restores
            ' below then skip.
            Dim urlimage As String = InputBox(Me.MSG10informaurl)
            Me.urlbackup = urlimage
            ' ImageLocation makes the picture box take its image from the typed address; the next
            ' lines read PictureBox1.Image right after this assignment.
            PictureBox1.ImageLocation = urlimage
            Clipboard.Clear()
            ' If Image is Nothing, SetDataObject throws, and the Catch shows MSG8 and puts the
            ' address back on the clipboard.
            Clipboard.SetDataObject(Me.PictureBox1.Image)

            If (Clipboard.ContainsImage()) Then
                Dim ido As IDataObject = Clipboard.GetDataObject
                If (ido.GetDataPresent(GetType(Bitmap))) Then
                    Dim imagem As Bitmap = CType(ido.GetData(GetType(Bitmap)), Bitmap)
                    Me.Panel1.AutoScroll = True
                    Me.PictureBox1.SizeMode = PictureBoxSizeMode.AutoSize
                    Me.PictureBox1.Height = (imagem.Height * Me.Panel1.ClientSize.Width / imagem.Width)
                    Me.PictureBox1.Width = Me.Panel1.ClientSize.Width
                    If Me.Panel1.ClientSize.Height > imagem.Height Then
                        Me.PictureBox1.Width -= SystemInformation.VerticalScrollBarWidth
                    End If
                    Me.PictureBox1.Image = imagem
                    ' In Visual Basic an empty string compares equal to Nothing, so both tests
                    ' fail together for an empty address. When they pass, the image is replaced on
                    ' the clipboard by the address text.
                    If Not Me.urlbackup = Nothing And Not Me.urlbackup = "" Then
                        Clipboard.Clear()
                        Clipboard.SetText(Me.urlbackup)
                    End If
                    If (FRMprincipal.PTToolStripMenuItem.Checked = True) Then
                        LBimage1.Text = "Imagem 1 - Tamanho: " & PictureBox1.Image.Size.Width.ToString & " x " & PictureBox1.Image.Size.Height.ToString & " pixels."
                    Else
                        LBimage1.Text = "Image 1 - Size: " & PictureBox1.Image.Size.Width.ToString & " x " & PictureBox1.Image.Size.Height.ToString & " pixels."
                    End If
                End If
            Else
                ' Reaching here means the image placed above could not be read back as an image,
                ' so the paste error text is shown, not MSG9, and the address is restored.
                MsgBox(Me.MSG8erroaocolar, vbExclamation)
                If Not Me.urlbackup = Nothing And Not Me.urlbackup = "" Then
                    Clipboard.Clear()
                    Clipboard.SetText(Me.urlbackup)

                End If
            End If
        Catch
            ' Any exception in the steps above, including a Nothing image, shows the paste error
            ' and still leaves the typed address on the clipboard.
            MsgBox(Me.MSG8erroaocolar, vbExclamation)
            If Not Me.urlbackup = Nothing And Not Me.urlbackup = "" Then
                Clipboard.Clear()
                Clipboard.SetText(Me.urlbackup)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Same sequence as BTcolaurl1_Click for slot 2; it writes the same urlbackup field, so the
    ''' field always holds the address typed most recently in either slot.
    ''' </summary>
    Private Sub BTcolaurl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTcolaurl2.Click
        Try
            MsgBox(MSG12extensoesimagens, vbInformation)
            Dim urlimage As String = InputBox(Me.MSG10informaurl)
            Me.urlbackup = urlimage
            PictureBox2.ImageLocation = urlimage
            Clipboard.Clear()
            Clipboard.SetDataObject(Me.PictureBox2.Image)

            If (Clipboard.ContainsImage()) Then
                Dim ido As IDataObject = Clipboard.GetDataObject
                If (ido.GetDataPresent(GetType(Bitmap))) Then
                    Dim imagem As Bitmap = CType(ido.GetData(GetType(Bitmap)), Bitmap)
                    Me.Panel2.AutoScroll = True
                    Me.PictureBox2.SizeMode = PictureBoxSizeMode.AutoSize
                    Me.PictureBox2.Height = (imagem.Height * Me.Panel2.ClientSize.Width / imagem.Width)
                    Me.PictureBox2.Width = Me.Panel2.ClientSize.Width
                    If Me.Panel2.ClientSize.Height > imagem.Height Then
                        Me.PictureBox2.Width -= SystemInformation.VerticalScrollBarWidth
                    End If
                    Me.PictureBox2.Image = imagem
                    If Not Me.urlbackup = Nothing And Not Me.urlbackup = "" Then
                        Clipboard.Clear()
                        Clipboard.SetText(Me.urlbackup)
                    End If
                    If (FRMprincipal.PTToolStripMenuItem.Checked = True) Then
                        LBimage2.Text = "Imagem 2 - Tamanho: " & PictureBox2.Image.Size.Width.ToString & " x " & PictureBox2.Image.Size.Height.ToString & " pixels."
                    Else
                        LBimage2.Text = "Image 2 - Size: " & PictureBox2.Image.Size.Width.ToString & " x " & PictureBox2.Image.Size.Height.ToString & " pixels."
                    End If
                End If
            Else
                MsgBox(Me.MSG8erroaocolar, vbExclamation)
                If Not Me.urlbackup = Nothing And Not Me.urlbackup = "" Then
                    Clipboard.Clear()
                    Clipboard.SetText(Me.urlbackup)

                End If
            End If
        Catch
            MsgBox(Me.MSG8erroaocolar, vbExclamation)
            If Not Me.urlbackup = Nothing And Not Me.urlbackup = "" Then
                Clipboard.Clear()
                Clipboard.SetText(Me.urlbackup)
            End If
        End Try
    End Sub


    Private Sub BTsave1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTsave1.Click
        Try
            ' The leading separator of the platform lets the name be appended directly to the
            ' folder. For example, C:\Pics gives C:\Pics\CopyDream_Image1.jpg, and /tmp/pics gives
            ' /tmp/pics/CopyDream_Image1.jpg. The fixed name makes every slot 1 save target the
            ' same file.
            Me.FILE1 = IO.Path.DirectorySeparatorChar & "CopyDream_Image1.jpg"
            Me.PATH1 = ""
            ' The dialog result is not checked. Cancel is caught later because SelectedPath is
            ' reset to Nothing after every save attempt that gets past the check further down.
            FolderBrowserDialog1.ShowDialog()
            Me.PATH1 = Me.FolderBrowserDialog1.SelectedPath
            FULLPATH1 = PATH1 + FILE1


            ' The three save messages are rebuilt here with the path just built, because the
            ' load-time versions used the field's value at load.
            If (FRMprincipal.PTToolStripMenuItem.Checked = True) Then
                MSG5sobrescreve = "O arquivo abaixo já existe. Deseja sobrescrevê-lo?" & vbNewLine & vbNewLine & Me.FULLPATH1
                MSG6erroaosalvar = "Ocorreu um erro ao tentar salvar o arquivo. Por favor, tente novamente. Se o erro persistir, tente salvar em outra pasta."
                MSG7salvocomsucesso = "Arquivo de imagem salvo com sucesso no caminho abaixo:" & vbNewLine & vbNewLine & Me.FULLPATH1
            Else
                MSG5sobrescreve = "The file below already exists. Do you want to overwrite?" & vbNewLine & vbNewLine & Me.FULLPATH1
                MSG6erroaosalvar = "An error occourred. Please try again. If the error persists, try to save on another folder."
                MSG7salvocomsucesso = "Image file succesfully saved on the path below:" & vbNewLine & vbNewLine & Me.FULLPATH1
            End If
        Catch
        End Try

        ' A string compared with Nothing treats an empty path as Nothing, so a cancelled or empty
        ' selection skips saving without any message.
        If Me.FolderBrowserDialog1.SelectedPath <> Nothing Then
            If System.IO.Directory.Exists(Me.PATH1) Then
                Try
                    ' When the file exists, answering No leaves it untouched and shows nothing
                    ' more.
                    If IO.File.Exists(Me.FULLPATH1) Then
                        If MsgBox(Me.MSG5sobrescreve, vbYesNo) = vbYes Then
                            ' The file is always written in JPEG format. A Nothing image throws
                            ' here, and the Catch shows MSG6.
                            PictureBox1.Image.Save(Me.FULLPATH1, System.Drawing.Imaging.ImageFormat.Jpeg)
                            MsgBox(Me.MSG7salvocomsucesso, vbInformation)
                        End If
                    Else
                        PictureBox1.Image.Save(Me.FULLPATH1, System.Drawing.Imaging.ImageFormat.Jpeg)
                        MsgBox(Me.MSG7salvocomsucesso, vbInformation)
                    End If
                Catch
                    MsgBox(Me.MSG6erroaosalvar, vbExclamation)
                End Try
            Else
                MsgBox(Me.MSG2caminhonaoexiste, vbExclamation)
            End If
            ' Both values are cleared so that the next click starts with an empty selection, which
            ' lets the check above detect a cancelled dialog.
            Me.PATH1 = ""
            Me.FolderBrowserDialog1.SelectedPath = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Same as BTsave1_Click with FolderBrowserDialog2 and the PATH2, FILE2 and FULLPATH2 fields.
    ''' It overwrites the shared MSG5 to MSG7 with the slot 2 path, so each save handler must
    ''' rebuild them before use.
    ''' </summary>
    Private Sub BTsave2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTsave2.Click
        Try
            Me.FILE2 = IO.Path.DirectorySeparatorChar & "CopyDream_Image2.jpg"
            Me.PATH2 = ""
            FolderBrowserDialog2.ShowDialog()
            Me.PATH2 = Me.FolderBrowserDialog2.SelectedPath
            FULLPATH2 = PATH2 + FILE2


            If (FRMprincipal.PTToolStripMenuItem.Checked = True) Then
                MSG5sobrescreve = "O arquivo abaixo já existe. Deseja sobrescrevê-lo?" & vbNewLine & vbNewLine & Me.FULLPATH2
                MSG6erroaosalvar = "Ocorreu um erro ao tentar salvar o arquivo. Por favor, tente novamente. Se o erro persistir, tente salvar em outra pasta."
                MSG7salvocomsucesso = "Arquivo de imagem salvo com sucesso no caminho abaixo:" & vbNewLine & vbNewLine & Me.FULLPATH2
            Else
                MSG5sobrescreve = "The file below already exists. Do you want to overwrite?" & vbNewLine & vbNewLine & Me.FULLPATH2
                MSG6erroaosalvar = "An error occourred. Please try again. If the error persists, try to save on another folder."
                MSG7salvocomsucesso = "Image file succesfully saved on the path below:" & vbNewLine & vbNewLine & Me.FULLPATH2
            End If
        Catch
        End Try

        If Me.FolderBrowserDialog2.SelectedPath <> Nothing Then
            If System.IO.Directory.Exists(Me.PATH2) Then
                Try
                    If IO.File.Exists(Me.FULLPATH2) Then
                        If MsgBox(Me.MSG5sobrescreve, vbYesNo) = vbYes Then
                            PictureBox2.Image.Save(Me.FULLPATH2, System.Drawing.Imaging.ImageFormat.Jpeg)
                            MsgBox(Me.MSG7salvocomsucesso, vbInformation)
                        End If
                    Else
                        PictureBox2.Image.Save(Me.FULLPATH2, System.Drawing.Imaging.ImageFormat.Jpeg)
                        MsgBox(Me.MSG7salvocomsucesso, vbInformation)
                    End If
                Catch
                    MsgBox(Me.MSG6erroaosalvar, vbExclamation)
                End Try
            Else
                MsgBox(Me.MSG2caminhonaoexiste, vbExclamation)
            End If
            Me.PATH2 = ""
            Me.FolderBrowserDialog2.SelectedPath = Nothing
        End If
    End Sub

    Private Sub CBvisualiza1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBvisualiza1.SelectedIndexChanged
        Try
            ' Indexes 2 to 5 map to the four view entries, and any other index falls to Normal.
            ' The paste handlers set AutoSize without changing the selection, so picking the entry
            ' that is already selected raises no event and does not restore its mode.
            Select Case CBvisualiza1.SelectedIndex
                Case 2
                    Me.PictureBox1.SizeMode = PictureBoxSizeMode.Normal
                Case 3
                    Me.PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
                Case 4
                    Me.PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
                Case 5
                    Me.PictureBox1.SizeMode = PictureBoxSizeMode.CenterImage
                Case Else
                    Me.PictureBox1.SizeMode = PictureBoxSizeMode.Normal
            End Select
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same mapping as CBvisualiza1 for PictureBox2.
    ''' </summary>
    Private Sub CBvisualiza2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBvisualiza2.SelectedIndexChanged
        Try
            Select Case CBvisualiza2.SelectedIndex
                Case 2
                    Me.PictureBox2.SizeMode = PictureBoxSizeMode.Normal
                Case 3
                    Me.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
                Case 4
                    Me.PictureBox2.SizeMode = PictureBoxSizeMode.Zoom
                Case 5
                    Me.PictureBox2.SizeMode = PictureBoxSizeMode.CenterImage
                Case Else
                    Me.PictureBox2.SizeMode = PictureBoxSizeMode.Normal
            End Select
        Catch
        End Try

    End Sub

    Private Sub FRMmimages_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        Try
            ' Any resize that leaves the form maximized is turned back to Normal, so the form
            ' never stays maximized. Changing WindowState raises SizeChanged again, and that
            ' second call finds Normal and stops.
            If Me.WindowState = FormWindowState.Maximized Then
                Me.WindowState = FormWindowState.Normal
            End If
        Catch
        End Try
    End Sub

    Private Sub BTcloseimages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTcloseimages.Click
        ' Hide keeps this form alive rather than closing it, so its images, paths and messages
        ' stay in place while the main form is shown.
        FRMprincipal.Show()
        Me.Hide()
    End Sub
End Class
