''' <summary>
''' Viewer for the thumbnail chosen in FrmMiniature, which sets Text, PictureBox1.Image and
''' TextBox1 (the objects drawn) before showing it.
''' </summary>
Public Class FrmMostraImmagine

    ' Index of the thumbnail in FrmMiniature.Panel1.Controls.
    Public IndiceImmagine As Integer

    Private Sub FrmMostraImmagine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A new instance takes the view checked in FrmMiniature's "Vista" menu.
        If FrmMiniature.RapportoOriginaleToolStripMenuItem.Checked Then PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
        If FrmMiniature.RapportoVariabileToolStripMenuItem.Checked Then PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
    End Sub

    Private Sub FrmMostraImmagine_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Image.FromFile keeps the file locked until the image is disposed. Once released, the
        ' file can be deleted, and the next double click opens the viewer again.
        If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
        FrmMiniature.FrmMostraImmagineAperto = False
        FrmMiniature.FileAperto = ""
    End Sub

End Class
