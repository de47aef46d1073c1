''' <summary>
''' History of the objects inserted. The dialogs add one line each and count it in num_oggetti;
''' FrmGrafico loads it at start from cronologia9.txt, clears it and writes it back at exit.
''' </summary>
Public Class FrmCronologia

    ' Always equal to ListBoxCronologia.Items.Count.
    Public num_oggetti As Integer = 0

    Private Sub FrmCronologia_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Hidden rather than unloaded, so the history is still there when FrmGrafico saves it at
        ' exit.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True  'Imposta e.Cancel=True per evitare lo scarico del Form
            Me.Visible = False
        End If
    End Sub

End Class
