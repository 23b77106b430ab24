''' <summary>
''' Stand-in for the system clipboard, compiled into CopyDream only when the build is not on
''' Windows: Mono's X11 clipboard carries text only. Being in the root namespace, it takes
''' FRMmimages' calls in place of System.Windows.Forms.Clipboard, with only the members that
''' FRMmimages calls. It hands the X clipboard on to xclip, pictures as image/png and text as text,
''' so that pictures come from and go to other programs. Mono's own clipboard is never used, since
''' xclip cannot read a clipboard that Mono owns from the thread that waits for it.
''' </summary>
Public Class Clipboard
    Public Shared Function ContainsImage() As Boolean
        Dim targets = System.Text.Encoding.ASCII.GetString(Xclip("-t TARGETS -o", Nothing))
        Return targets.Split(New Char() {ControlChars.Lf, ControlChars.Cr}).Contains("image/png")
    End Function

    Public Shared Function GetDataObject() As IDataObject
        Return New DataObject(New Bitmap(New IO.MemoryStream(Xclip("-t image/png -o", Nothing))))
    End Function

    ''' <summary>Offers empty text, which leaves the clipboard with no picture.</summary>
    Public Shared Sub Clear()
        Xclip("-i", New Byte() {})
    End Sub

    Public Shared Sub SetDataObject(ByVal data As Object)
        If data Is Nothing Then Throw New ArgumentNullException("data")
        Dim png As New IO.MemoryStream()
        CType(data, Image).Save(png, Imaging.ImageFormat.Png)
        Xclip("-t image/png -i", png.ToArray())
    End Sub

    Public Shared Sub SetText(ByVal text As String)
        Xclip("-i", System.Text.Encoding.UTF8.GetBytes(text))
    End Sub

    ''' <summary>
    ''' Runs xclip on the clipboard selection. With input (-i) xclip forks to serve the clipboard
    ''' until another program takes it, keeping the stdout it was given, so stdout is read only
    ''' for output (-o).
    ''' </summary>
    Private Shared Function Xclip(ByVal arguments As String, ByVal input As Byte()) As Byte()
        Dim start As New Diagnostics.ProcessStartInfo("xclip", "-selection clipboard " & arguments) With {
            .UseShellExecute = False, .RedirectStandardInput = input IsNot Nothing, .RedirectStandardOutput = input Is Nothing}
        Dim output As New IO.MemoryStream()
        Using process = Diagnostics.Process.Start(start)
            If input IsNot Nothing Then
                process.StandardInput.BaseStream.Write(input, 0, input.Length)
                process.StandardInput.Close()
            Else
                process.StandardOutput.BaseStream.CopyTo(output)
            End If
            process.WaitForExit()
        End Using
        Return output.ToArray()
    End Function
End Class
