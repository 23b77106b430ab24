''' <summary>
''' Test helpers. Each test runs on a thread of its own, where the program's default forms
''' (My.Forms) are new, and a timer answers the modal boxes that a click opens.
''' </summary>
Module UI
    Public ReadOnly Property Forms As CopyDream.My.MyProject.MyForms
        Get
            Return CopyDream.My.MyProject.Forms
        End Get
    End Property

    Public Sub Run(ByVal body As Action)
        Dim failure As Exception = Nothing
        Dim thread As New Threading.Thread(Sub()
                                               Try
                                                   body()
                                               Catch ex As Exception
                                                   failure = ex
                                               End Try
                                               For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
                                                   form.Dispose()
                                               Next
                                           End Sub)
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then Throw New Exception("UI thread failed", failure)
    End Sub

    ''' <summary>Shows the main window, optionally unchecks PT, and opens the images window with its button.</summary>
    Public Function OpenImages(Optional ByVal portuguese As Boolean = True) As CopyDream.FRMmimages
        Forms.FRMprincipal.Show()
        If Not portuguese Then Forms.FRMprincipal.PTToolStripMenuItem.PerformClick()
        Forms.FRMprincipal.BTmimages.PerformClick()
        Return Forms.FRMmimages
    End Function

    ''' <summary>
    ''' Clicks the button and answers each modal box in turn: a message box with the given
    ''' DialogResult, an input box by typing the given String, the folder dialog by choosing the
    ''' given folder. Returns the texts of the message and input boxes in order.
    ''' </summary>
    Public Function Click(ByVal button As Button, ByVal ParamArray answers As Object()) As List(Of String)
        Dim shown As New List(Of String)
        Dim pending As New Queue(Of Object)(answers)
        Dim answered As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim box = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not answered.Contains(f))
                                   If box Is Nothing Then Return
                                   answered.Add(box)
                                   Dim answer As Object = If(pending.Count > 0, pending.Dequeue(), DialogResult.OK)
                                   Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                                   Dim folderDialog = TryCast(box.GetType().GetField("owner", flags)?.GetValue(box), FolderBrowserDialog)
                                   If box.GetType().Name = "MessageBoxForm" Then
                                       shown.Add(CStr(box.GetType().GetField("msgbox_text", flags).GetValue(box)))
                                       box.DialogResult = CType(answer, DialogResult)
                                   ElseIf folderDialog IsNot Nothing Then
                                       folderDialog.SelectedPath = CStr(answer)
                                       box.DialogResult = DialogResult.OK
                                   Else
                                       shown.Add(box.Controls.OfType(Of Label).First().Text)
                                       box.Controls.OfType(Of TextBox).First().Text = CStr(answer)
                                       box.DialogResult = DialogResult.OK
                                   End If
                               End Sub
        timer.Start()
        button.PerformClick()
        timer.Dispose()
        Return shown
    End Function
End Module

''' <summary>The X clipboard as another program uses it, through xclip.</summary>
Module XClipboard
    ''' <summary>Offers the picture as image/png, or empty text when it is Nothing.</summary>
    Public Sub Offer(ByVal picture As Bitmap)
        Dim file = "/dev/null"
        If picture IsNot Nothing Then
            file = IO.Path.GetTempFileName()
            picture.Save(file, Imaging.ImageFormat.Png)
        End If
        Diagnostics.Process.Start("xclip", "-selection clipboard -t " & If(picture Is Nothing, "UTF8_STRING", "image/png") & " -i " & file).WaitForExit()
    End Sub

    ''' <summary>What the clipboard gives for the target: image/png or UTF8_STRING.</summary>
    Public Function Read(ByVal target As String) As IO.MemoryStream
        Dim start As New Diagnostics.ProcessStartInfo("xclip", "-selection clipboard -t " & target & " -o") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Dim output As New IO.MemoryStream()
        Using process = Diagnostics.Process.Start(start)
            process.StandardOutput.BaseStream.CopyTo(output)
            process.WaitForExit()
        End Using
        output.Position = 0
        Return output
    End Function
End Module
