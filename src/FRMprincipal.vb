''' <summary>
''' Main window. Its PT menu item sets the language that FRMmimages reads when it loads: checked
''' means Portuguese, unchecked English.
''' </summary>
Public Class FRMprincipal

    Private Sub BTmimages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTmimages.Click
        'Abre a janela de imagens; esta janela continua aberta
        FRMmimages.Show()
    End Sub
End Class
