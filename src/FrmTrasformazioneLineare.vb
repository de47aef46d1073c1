' Applies an affine map (x, y) → (a·x + b·y + vx, c·x + d·y + vy) to a set of points read from a
' tab-separated text file and sends the results to FrmGrafico as scatter plots. PulsImporta fills
' DataGridView1 with the original set S_0. PulsOk then parses the six coefficient boxes into the
' form fields, computes the inverse matrix when it exists, and writes the transformed points into
' DataGridView2. With CheckBox3 checked, it instead transforms DataGridView2 in place, so each run
' builds S_n from S_(n-1). Label11 reports the kind of map, and Label12 swaps the boxes between A
' and its inverse; both rely on the fields left by the last OK run.
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Security.Permissions

Public Class FrmTrasformazioneLineare
    ''' <summary>
    ''' Set by PulsImporta from the dialog's file name. PulsOk refuses to transform while it is
    ''' False.
    ''' </summary>
    Dim file_importato As Boolean = False
    ''' <summary>
    ''' Counts chained runs: 0 after an import or after CheckBox3 is cleared, 1 after a run from
    ''' S_0, and +1 for each chained run. It feeds the S_n labels.
    ''' </summary>
    Dim n_applicazioni As Integer = 0
    ''' <summary>
    ''' a..d are A11, A12, A21, A22 and vx, vy the translation, all from the last OK run. a1..d1
    ''' hold the inverse and mean something only when flag is not 2.
    ''' </summary>
    Dim a, b, c, d, vx, vy, a1, b1, c1, d1 As Double
    ''' <summary>
    ''' Tolerance below which the determinant and the orthogonality and similarity tests in info
    ''' count as zero.
    ''' </summary>
    Dim eps As Double = 0.0000000001
    ''' <summary>
    ''' 0 means the inverse is computed and the boxes show A, 1 means the boxes show the inverse,
    ''' and 2 means det(A) is near zero so there is no inverse.
    ''' </summary>
    Dim flag As Integer = 0

    ''' <summary>
    ''' Every field passes the same three gates: no "x", a non-empty preprocessor result, and
    ''' Parser.Errore_Parser still 0. The first failure focuses that box and exits, but fields
    ''' already assigned from earlier boxes keep their new values.
    ''' </summary>
    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click

        Dim i As Integer
        Dim x, y, x1, y1 As Double

        Dim r, infopunti As String
        Dim colli As Integer

        r = TextBox_a.Text
        If InStr(r, "x") > 0 Then MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation) : TextBox_a.Focus() : Exit Sub
        r = Parser.preprocessa(r)
        If r = "" Then MsgPreprocessore() : TextBox_a.Focus() : Exit Sub
        r = Parser.valuta(r, "1")
        If Parser.Errore_Parser > 0 Then MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation) : TextBox_a.Focus() : Exit Sub
        a = CDbl(r)

        r = TextBox_b.Text
        If InStr(r, "x") > 0 Then MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation) : TextBox_b.Focus() : Exit Sub
        r = Parser.preprocessa(r)
        If r = "" Then MsgPreprocessore() : TextBox_b.Focus() : Exit Sub
        r = Parser.valuta(r, "1")
        If Parser.Errore_Parser > 0 Then MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation) : TextBox_b.Focus() : Exit Sub
        b = CDbl(r)

        r = TextBox_c.Text
        If InStr(r, "x") > 0 Then MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation) : TextBox_c.Focus() : Exit Sub
        r = Parser.preprocessa(r)
        If r = "" Then MsgPreprocessore() : TextBox_c.Focus() : Exit Sub
        r = Parser.valuta(r, "1")
        If Parser.Errore_Parser > 0 Then MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation) : TextBox_c.Focus() : Exit Sub
        c = CDbl(r)

        r = TextBox_d.Text
        If InStr(r, "x") > 0 Then MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation) : TextBox_d.Focus() : Exit Sub
        r = Parser.preprocessa(r)
        If r = "" Then MsgPreprocessore() : TextBox_d.Focus() : Exit Sub
        r = Parser.valuta(r, "1")
        If Parser.Errore_Parser > 0 Then MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation) : TextBox_d.Focus() : Exit Sub
        d = CDbl(r)

        r = TextBox_vx.Text
        If InStr(r, "x") > 0 Then MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation) : TextBox_vx.Focus() : Exit Sub
        r = Parser.preprocessa(r)
        If r = "" Then MsgPreprocessore() : TextBox_vx.Focus() : Exit Sub
        r = Parser.valuta(r, "1")
        If Parser.Errore_Parser > 0 Then MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation) : TextBox_vx.Focus() : Exit Sub
        vx = CDbl(r)

        r = TextBox_vy.Text
        If InStr(r, "x") > 0 Then MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation) : TextBox_vy.Focus() : Exit Sub
        r = Parser.preprocessa(r)
        If r = "" Then MsgPreprocessore() : TextBox_vy.Focus() : Exit Sub
        r = Parser.valuta(r, "1")
        If Parser.Errore_Parser > 0 Then MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation) : TextBox_vy.Focus() : Exit Sub

        vy = CDbl(r)

        ' Checked only after parsing, so the coefficient fields are updated even when no file has
        ' been imported.
        If file_importato = False Then
            MsgBox("Importare un file .txt di dati (x, y)", MsgBoxStyle.Exclamation, "EffeDiX")
            Exit Sub
        End If

        '-----------------calcola la matrice inversa
        If System.Math.Abs(a * d - b * c) < eps Then flag = 2 : GoTo salta
        flag = 0
        Dim det As Double = (a * d - b * c)

        Dim mm11, mm12, mm21, mm22 As Double
        mm11 = d
        mm12 = b
        mm21 = c
        mm22 = a
        ' Uses inverse = (1/det)·[[d, −b], [−c, a]], with the minus signs applied by dividing by
        ' −det. Example: a=2, b=1, c=1, d=1 gives det=1, so a1=1, b1=−1, c1=−1, d1=2.
        a1 = mm11 / det
        b1 = mm12 / -det
        c1 = mm21 / -det
        d1 = mm22 / det

salta:
        ' Only informs the user; a singular map is still applied to the points below.
        If System.Math.Abs(a * d - b * c) < eps Then MsgBox("La trasformazione non è biiettiva, det(A)=0", MsgBoxStyle.Information, "EffeDiX")
        If CheckBox5.Checked = True Then
            If MsgBox("Stai applicando solo la traslazione. Continuare?", MsgBoxStyle.YesNo, "EffeDiX") = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        ' The loops below run 0..n, which is RowCount−1 rows, leaving out the grid's last row.
        ' Example: RowCount=6 gives n=4, so rows 0–4 are processed.
        Dim n As Integer = Me.DataGridView1.RowCount - 2
        Dim j As Integer

        '---------caso in cui la trasformazione sia come l'ultima già fatta
        If CheckBox3.Checked = True Then
            n_applicazioni += 1
            For j = 0 To n
                x1 = DataGridView2.Rows(j).Cells("x1").Value
                y1 = DataGridView2.Rows(j).Cells("y1").Value

                If CheckBox5.Checked = True Then
                    x = x1 + vx
                    y = y1 + vy
                Else
                    ' Example: a=0, b=−1, c=1, d=0, vx=vy=0 maps (1, 0) to (0, 1).
                    x = a * x1 + b * y1 + vx
                    y = c * x1 + d * y1 + vy
                End If

                DataGridView2.Rows(j).Cells("x1").Value = x
                DataGridView2.Rows(j).Cells("y1").Value = y
            Next j
        Else
            '------------------------caso in cui la trasformazione sia dal dominio iniziale
            DataGridView2.Rows.Clear()
            n_applicazioni = 1
            For j = 0 To n
                x1 = DataGridView1.Rows(j).Cells("x").Value
                y1 = DataGridView1.Rows(j).Cells("y").Value

                If CheckBox5.Checked = True Then
                    x = x1 + vx
                    y = y1 + vy
                Else
                    x = a * x1 + b * y1 + vx
                    y = c * x1 + d * y1 + vy
                End If

                DataGridView2.Rows.Add(x, y)
            Next j
        End If

        ' colli is −1 when CheckBox1 is on and CheckBox4 off, 1 when both are on, and 0 otherwise.
        ' It is passed with the infopunti caption to the plot row.
        If CheckBox1.Checked = True And CheckBox4.Checked = False Then
            colli = -1
            infopunti = " PUNTI NON VISUALIZZATI"
        ElseIf CheckBox1.Checked = True And CheckBox4.Checked = True Then
            colli = 1
            infopunti = " PUNTI COLLEGATI E VISUALIZZATI"
        Else
            colli = 0
            infopunti = " PUNTI NON COLLEGATI"
        End If
        FrmImpostazioni.RadioButton3.Checked = True 'evita che possa essere selezionata l'opzione visualizzazione tabellare

        ' S_0 is serialised as "x|y;" pairs. Example: points (1,2) and (3,4) give "1|2;3|4;".
        If CheckBox2.Checked = True Then
            '--------------TRACCIA S_0
            With FrmGrafico
                Dim parametri3 As String = ""
                For i = 0 To n
                    parametri3 = parametri3 + DataGridView1.Item(0, i).Value.ToString + "|" + DataGridView1.Item(1, i).Value.ToString + ";"
                Next i
                .ListBoxOggetti.Items.Add("GRAFICO A DISPERSIONE [INSIEME S_0]; " + "DATI: ..." + ";" + infopunti)
                ' The new entry is selected at index cont_grafici, which is then incremented once
                ' per plot added.
                .ListBoxOggetti.SelectedIndex = cont_grafici
                .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "DISPERSIONE", parametri3, colli, -1)
            End With
            cont_grafici = cont_grafici + 1
            '-----------------fine traccia S_0
        End If

        Dim parametri2 As String
        ' The label uses the raw box text, not the evaluated values, so an expression such as
        ' "1/2" appears as typed.
        parametri2 = " con A11=" & TextBox_a.Text & ", A12=" & TextBox_b.Text & ", A21=" & TextBox_c.Text & ", A22=" & TextBox_d.Text & ", vx=" & TextBox_vx.Text & ", vy=" & TextBox_vy.Text

        '-----------TRACCIA S_n
        With FrmGrafico
            Dim parametri3 As String = ""
            Dim nn, nn_1 As String
            ' The Integer counts convert to String for the caption. Example: the third chained run
            ' gives "S_3 DI S_2".
            nn = n_applicazioni
            nn_1 = n_applicazioni - 1
            For i = 0 To n
                parametri3 = parametri3 + DataGridView2.Item(0, i).Value.ToString + "|" + DataGridView2.Item(1, i).Value.ToString + ";"
            Next i
            .ListBoxOggetti.Items.Add("GRAFICO A DISPERSIONE [TRASFORMAT0 S_" + nn + " DI S_" + nn_1 + parametri2 + "]; " + " DATI: ..." + ";" + infopunti)

            .ListBoxOggetti.SelectedIndex = cont_grafici
            .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "DISPERSIONE", parametri3, colli, -1)
        End With
        cont_grafici = cont_grafici + 1
        '-----------fine traccia S_n
        FrmGrafico.Focus()
        ' Enables chaining onto the new result and the Label11/Label12 actions, which read the
        ' fields set by this run.
        CheckBox3.Enabled = True
        CheckBox3.Text = "Applica la trasformazione all'ultimo trasformato S_" + n_applicazioni.ToString
        Label11.Enabled = True
        Label12.Enabled = True

    End Sub

    ''' <summary>
    ''' DataGridView1 is cleared before the dialog opens, so cancelling leaves it empty and
    ''' file_importato False. Each line splits at its first tab into x and y.
    ''' </summary>
    Private Sub PulsImporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsImporta.Click

        Dim x As String
        Dim y As String
        Dim posizione As Integer
        Dim c As Char

        DataGridView1.Rows.Clear()

        Try
            With OpenFileDialog1
                .RestoreDirectory = False
                .DefaultExt = "txt"
                .FileName = ""

                If .ShowDialog() = DialogResult.OK Then
                    Using fs As New FileStream(.FileName, FileMode.Open, FileAccess.Read)
                        Dim sr As New StreamReader(fs)
                        c = vbTab

                        Do While sr.Peek >= 0
                            Dim zz As String = sr.ReadLine ' legge la riga
                            posizione = InStr(zz, c)
                            ' On a line with no tab, posizione is 0 and Mid gets length −1, which
                            ' throws. The Catch then empties the grid and marks no file imported.
                            x = Mid(zz, 1, posizione - 1)
                            y = Mid(zz, posizione + 1)
                            DataGridView1.Rows.Add(x, y)
                        Loop
                        fs.Close()
                    End Using

                End If

                ' FileName was reset to "" above, so a cancelled dialog leaves file_importato
                ' False.
                If OpenFileDialog1.FileName = "" Then file_importato = False Else file_importato = True
            End With
            ' Resets chaining after any import attempt. Unchecking CheckBox3 here also fires its
            ' handler when it was checked.
            n_applicazioni = 0
            CheckBox3.Checked = False
            CheckBox2.Checked = True
            CheckBox3.Enabled = False
            TextBoxNomeFile.Text = EstraeNomeFile(OpenFileDialog1.FileName)
        Catch ex As Exception
            DataGridView1.Rows.Clear()
            file_importato = False
            MsgBox("Questo file non può essere letto da EffeDiX" & vbCrLf & "(il formato del file non è compatibile oppure il file è utilizzato da un altro programma)", MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Clearing CheckBox3 discards the transformed set and locks the box until the next OK run.
    ''' Checking it turns off the S_0 plot, so chained runs draw only S_n.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = False Then
            DataGridView2.Rows.Clear()
            n_applicazioni = 0
            CheckBox2.Checked = True
            CheckBox3.Text = "Applica la trasformazione all'ultimo trasformato"
            CheckBox3.Enabled = False
            MsgBox("La trasformazione sarà applicata all'insieme S iniziale", MsgBoxStyle.Information, "EffeDiX")
        Else
            CheckBox2.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' With CheckBox1 off, CheckBox4 is forced on and locked, so PulsOk takes the colli=0 branch.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = False Then
            CheckBox4.Checked = True
            CheckBox4.Enabled = False
        End If
        If CheckBox1.Checked = True Then
            CheckBox4.Enabled = True
        End If
    End Sub

    Private Sub Label13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label13.Click
        Dim ApplicationPath As String = My.Application.Info.DirectoryPath
        ' Any failure to launch the PDF beside the executable jumps to the message below.
        On Error GoTo errori
        Call Process.Start(ApplicationPath & "\info_trasformazioni_affini.pdf")
        Exit Sub
errori:
        MsgBox("File non accessibile." & vbCrLf & vbLf & "Possibili cause:" & vbCrLf & "    - Adobe Reader non installato" & vbCrLf & "    - File non trovato")
    End Sub

    ''' <summary>
    ''' Together with the MouseEnter handler, this gives the label a link-like hover colour, and
    ''' Label11 and Label12 do the same.
    ''' </summary>
    Private Sub Label13_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label13.MouseLeave
        Me.Label13.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label13_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label13.MouseEnter
        Me.Label13.ForeColor = Color.DodgerBlue
    End Sub

    ''' <summary>
    ''' Maps Parser.Errore_Preprocessore codes 1–4 to messages; any other code shows nothing.
    ''' </summary>
    Private Sub MsgPreprocessore()
        Select Case Parser.Errore_Preprocessore
            Case 1
                MsgBox("Valore non definito", MsgBoxStyle.Exclamation)
            Case 2
                MsgBox("Simboli non consentiti. Non utilizzare parametri.", MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select
    End Sub

    Private Sub Label11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label11.Click
        ' Passes the fields from the last OK run, not the current box text.
        info(a, b, c, d, vx, vy)
    End Sub

    Private Sub Label11_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label11.MouseLeave
        Me.Label11.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label11_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label11.MouseEnter
        Me.Label11.ForeColor = Color.DodgerBlue
    End Sub
    ''' <summary>
    ''' Orthogonal matrices are classed by the sign of det. Only non-orthogonal ones are tested for
    ''' homothety or similarity. Homothety needs exact zeros for b, c, vx and vy. Example: a=d=2,
    ''' b=c=0, vx=1 fails the homothety test but passes a−d=0, b+c=0, so it is reported as a direct
    ''' similarity.
    ''' </summary>
    Function info(a, b, c, d, vx, vy)

        Dim r As String
        Dim transf_1, transf_2, transf_3 As String

        If System.Math.Abs(a * d - b * c) < eps Then
            r = "La trasformazione non è biiettiva, det(A)=0"
        Else
            r = "La trasformazione è biiettiva, det(A)≠0"
        End If

        ' Exact comparison: any nonzero translation makes the map affine.
        If vx = 0 And vy = 0 Then
            transf_1 = vbNewLine + "La trasformazione è lineare"
        Else
            transf_1 = vbNewLine + "La trasformazione è affine (non lineare)"
        End If

        transf_2 = ""
        ' Checks that both columns of A have unit length and are orthogonal. Example: a=0, b=−1,
        ' c=1, d=0 passes with det=1, so it is a direct isometry.
        If (System.Math.Abs(a ^ 2 + c ^ 2 - 1) < eps) And (System.Math.Abs(b ^ 2 + d ^ 2 - 1) < eps) And (System.Math.Abs(a * b + c * d) < eps) Then
            If a * d - b * c > 0 Then
                transf_2 = vbNewLine + "La trasformazione è un'isometria diretta, la matrice A è ortogonale con determinante positivo"
            Else
                transf_2 = vbNewLine + "La trasformazione è un'isometria indiretta, la matrice A è ortogonale con determinante negativo"
            End If
        End If

        transf_3 = ""
        If transf_2 = "" Then
            If (System.Math.Abs(a - d) < eps) And (b = 0) And (c = 0) And (vx = 0) And (vy = 0) Then
                transf_3 = vbNewLine + "La trasformazione è un'omotetia'"
            ElseIf (System.Math.Abs(a - d) < eps) And (System.Math.Abs(b + c) < eps) Then
                transf_3 = vbNewLine + "La trasformazione è una similitudine diretta"
            ElseIf (System.Math.Abs(a + d) < eps) And (System.Math.Abs(b - c) < eps) Then
                transf_3 = vbNewLine + "La trasformazione è una similitudine indiretta"
            End If
        End If
        r = r + transf_1 + transf_2 + transf_3
        MsgBox(r, MsgBoxStyle.Information, "EffeDiX")
    End Function
    Private Sub Label12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label12.Click
        If flag = 2 Then
            MsgBox("La matrice A non è invertibile, det(A)=0", MsgBoxStyle.Information, "EffeDiX")
            Exit Sub
        End If
        If flag = 0 Then
            flag = 1
            TextBox_a.Text = Format(a1, "0.##########")
            TextBox_b.Text = Format(b1, "0.##########")
            TextBox_c.Text = Format(c1, "0.##########")
            TextBox_d.Text = Format(d1, "0.##########")
            Exit Sub
        End If
        If flag = 1 Then
            flag = 0
            TextBox_a.Text = Format(a, "0.##########")
            TextBox_b.Text = Format(b, "0.##########")
            TextBox_c.Text = Format(c, "0.##########")
            TextBox_d.Text = Format(d, "0.##########")
        End If

    End Sub

    Private Sub Label12_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label12.MouseLeave
        Me.Label12.ForeColor = Color.DarkBlue
    End Sub
    Private Sub Label12_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label12.MouseEnter
        Me.Label12.ForeColor = Color.DodgerBlue
    End Sub


End Class
