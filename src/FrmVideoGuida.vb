''' <summary>
''' Opens the chosen guide video in FrmBrowser. The list index picks the entry in Indirizzi, so the
''' list and the array must keep the same order and length. The OK button and a double-click share
''' one handler, which does nothing without a selection.
''' </summary>
Public Class FrmVideoGuida

    'Indirizzi dei video, nell'ordine dell'elenco
    Private ReadOnly Indirizzi() As String = {
        "https://www.videoguida.example/EffeDiX/video001.htm",
        "https://www.videoguida.example/EffeDiX/video003.htm",
        "https://www.videoguide.example/EffeDiX/video007.htm",
        "https://www.videoguide.example/EffeDiX/video009.htm",
        "https://www.videoguida.example/EffeDiX/video010.htm",
        "https://www.videoguide.example/EffeDiX/video011.htm",
        "https://www.videoguida.example/EffeDiX/video013.htm",
        "https://www.videoguida.example/EffeDiX/video015.htm"}

    Private Sub PulsOK_Click(sender As Object, e As EventArgs) Handles PulsOK.Click, ListBoxVideo.DoubleClick
        Dim i As Integer = ListBoxVideo.SelectedIndex
        If i < 0 Then Exit Sub
        'Le voci iniziano con "Video NN"
        FrmBrowser.Text = "EffeDiX - Videoguida - " & Strings.Left(ListBoxVideo.Text, 8)
        FrmBrowser.Show()
        FrmBrowser.WebBrowser1.Navigate(Indirizzi(i))
    End Sub

End Class
