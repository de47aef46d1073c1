Public Class FrmTabellaSommeParziali

    'Allo spostamento dello splitter, impedisce che la distanza diventi superiore a un limite (180)
    'in tal modo l'utente non può nascondere la metà contenente i controlli dell'interfaccia utente
    Private Sub SplitContainer1_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SplitContainer1.SplitterMoved
        If SplitContainer1.SplitterDistance > 180 Then
            SplitContainer1.SplitterDistance = 180
        End If
    End Sub

    Private Sub PulsOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PulsOk.Click
        'Cancella eventuali dati già precedentemente contenuti nella tabella della pagina
        DataGridView1.Rows.Clear()

        'variabili di supporto
        Dim i, cifre_pag As Integer
        'Recupera il termine a(k) inserito nella casella di testo e valida i simboli contenuti
        Dim ak As String = TextBoxA.Text
        ' The parser uses x as its variable, so a user-typed x must be rejected before k is turned
        ' into x; otherwise it would silently act as k.
        If InStr(ak, "x") > 0 Then
            MsgBox("Utilizzare k al posto di x", MsgBoxStyle.Exclamation)
            TextBoxA.Focus()
            Exit Sub
        End If
        Dim ak_sostituito As String = ak
        'scambia le minuscole mettendole in maiuscolo eccetto la k e scambia k con x
        ak_sostituito = Da_minuscolo_a_maiuscolo(ak_sostituito)
        ak_sostituito = Replace(ak_sostituito, "k", "x")
        If InStr(ak_sostituito, "n") > 0 Then
            MsgBox("Non utilizzare n come parametro." & vbCrLf & "Utilizzare k per definire il termine a(k).", MsgBoxStyle.Exclamation)
            TextBoxA.Focus()
            Exit Sub
        End If
        'Preprocessa il termine a(k) inserito effettuando vari controlli sui caratteri utilizzati
        ak_sostituito = preprocessa(ak_sostituito)
        'Sostituisce i parametri variabili con i loro valori attuali
        With FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                ' Each parameter name is replaced by its current value wrapped in parentheses, so
                ' a negative value keeps its sign under powers and products, e.g. k^a with a = -2
                ' becomes x^(-2).
                ak_sostituito = Replace(ak_sostituito, .Item(0, i).Value, "(" & .Item(4, i).Value.ToString & ")")
            Next
        End With
        'Valuta semanticamente il termine a(k) tramite il parser
        If ak_sostituito <> "" Then
            ' Trial evaluation at x = 1 only to catch syntax errors before the loop; Errore_Parser
            ' is shared state that valuta sets.
            valuta(ak_sostituito, "1")
            If Errore_Parser = 1 Then
                MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
                TextBoxA.Focus()
                Exit Sub
            End If
        Else
            ' An empty string from preprocessa means it rejected the input, and
            ' Errore_Preprocessore holds the reason.
            Select Case Errore_Preprocessore
                Case Is = 1
                    MsgBox("Inserire il termine k-esimo, ad es. 1/2^k", MsgBoxStyle.Exclamation)
                Case Is = 2
                    MsgBox("Simboli non consentiti o parametro non dichiarato", MsgBoxStyle.Exclamation)
                Case Is = 3
                    MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
                Case Is = 4
                    MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
                Case Else
                    MsgBox("Errore non previsto", MsgBoxStyle.Exclamation)
            End Select
            TextBoxA.Focus()
            Exit Sub
        End If
        'Valida il valore di NMax inserito nella casella di testo
        Dim nmax As String = TextBoxNMax.Text
        If ValidaNumeroInteroPositivo(nmax) = False Then
            TextBoxNMax.Focus()
            Exit Sub
        End If
        Dim jstart As String = TextBoxJ.Text
        If ValidaNumeroInteroNonNegativo(jstart) = False Then
            TextBoxJ.Focus()
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        Dim i_mn As Integer
        cifre_pag = ComboBox1.Text
        ' Optional digits drop trailing zeros: with 3 decimals the format is "0.###", so 2.5 shows
        ' as "2.5" and 1/3 as "0.333".
        Dim fmt As String = "0." & StrDup(cifre_pag, "#")
        If CheckBox1.Checked Then
            ' Shows rows nmax-9 to nmax, e.g. nmax = 1000 gives rows 991 to 1000. The sum still
            ' starts from j. If nmax-9 is below j, every row is shown.
            i_mn = CDbl(nmax) - 9
        Else
            i_mn = CInt(jstart)
        End If

        'Utilizzato a inizio ciclo per ragioni di velocità
        Dim jstartint As Integer = CInt(jstart)

        'Carica la tabella
        Dim risultato As String
        Dim somma_parziale As Double

        With DataGridView1
            .Columns(1).HeaderText = "s(n) = Σa(k) con k che va da " & jstart & " a n"
            ' The bounds are inclusive; if j is greater than NMax, no row is added.
            For i = jstartint To CInt(nmax)
                risultato = valuta(ak_sostituito, Format(i, "0.############"))
                If Errore_Parser = 0 Then
                    somma_parziale = somma_parziale + CDbl(risultato)
                    ' The sum is updated for every n, including those hidden by the "last 10"
                    ' option, so the shown values stay correct.
                    If i >= i_mn Then .Rows.Add(Format(i, "0.############"), Format(somma_parziale, fmt))
                Else
                    If i >= i_mn Then
                        .Rows.Add(Format(i, "0.############"), "Non def.")
                        .Rows(.RowCount - 1).DefaultCellStyle.ForeColor = Color.Red
                    Else
                        ' An undefined term before the shown range makes all later sums unknown,
                        ' so no rows are added.
                        MsgBox("Non è possibile determinare gli ultimi 10 valori di s(n)", MsgBoxStyle.Exclamation)
                    End If
                    ' Capita una sola volta se la serie inizia a non essere definita, quindi esce dal ciclo
                    Exit For
                End If
            Next
        End With
    End Sub

    Private Sub DataGridView1_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDoubleClick
        If DataGridView1.RowCount = 0 Then Exit Sub
        Dim ic As String = DataGridView1.CurrentRow.Cells(0).Value
        Dim is_y As String = DataGridView1.CurrentRow.Cells(1).Value
        ' The text must match the marker written for undefined rows, so those rows are never
        ' plotted.
        If is_y = "Non def." Then Exit Sub
        Dim stringa_col As String
        Dim colore As Color = Color.Black
        Dim smooth As Integer
        If FrmImpostazioni.CheckBoxRendering.Checked Then smooth = 1 Else smooth = 0
        stringa_col = "PUNTO (" & ic & "; " & is_y & ")"
        'Controlla che il centro sia nel dominio di def.
        ControllaPuntoForzato()
        'Carica il nuovo elemento nella listbox degli oggetti in FrmGrafico
        FrmGrafico.ListBoxOggetti.Items.Add(stringa_col)
        'Carica le informazioni sul nuovo elemento nella DataGridView opportuna dentro la listbox
        FrmGrafico.DataGridOggetti.Rows.Add(colore, 1, 1, 0, 100, 1, 0, "PUNTO", ic, is_y, raggio_punto, 0, 0, 0, 20, smooth)
        FrmGrafico.PictureBox2.BackColor = colore
        ' cont_grafici must equal the index of the item just added, so it is incremented only
        ' after it is used for the selection.
        FrmGrafico.ListBoxOggetti.SelectedIndex = cont_grafici
        cont_grafici = cont_grafici + 1
        'Traccia il punto
        TracciaPunto(ic, is_y, raggio_punto, colore, smooth)
    End Sub

    Private Sub CopiaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopiaToolStripMenuItem.Click
        'Copia il valore nella cella 
        If DataGridView1.RowCount = 0 Then Exit Sub
        ' MultiSelect is off, so at most one cell is selected.
        Clipboard.SetText(DataGridView1.SelectedCells(0).Value)
    End Sub

    Private Sub Label5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5.Click
        MsgBox("Tabella n, s(n)" & vbCrLf & vbCrLf & "Doppio clic sulla riga: traccia il punto" & vbCrLf & "Clic col destro: menu contestuale", MsgBoxStyle.Information, "Tabella somme parziali")
    End Sub

    Private Sub Label5_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5.MouseEnter
        Label5.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5.MouseLeave
        Label5.ForeColor = Color.DarkBlue
    End Sub

    Private Sub SalvaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalvaToolStripMenuItem.Click
        'Salva su file la tabella
        Dim stream As System.IO.FileStream
        Dim scrittore As System.IO.StreamWriter
        Dim i As Integer
        With DataGridView1
            Dim n_righe As Integer = .RowCount
            SaveFileDialog1.RestoreDirectory = False
            SaveFileDialog1.DefaultExt = "txt"
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' FileMode.Create overwrites an existing file with the same name.
                stream = New System.IO.FileStream(SaveFileDialog1.FileName, System.IO.FileMode.Create, System.IO.FileAccess.Write)
                scrittore = New System.IO.StreamWriter(stream)
                For i = 0 To n_righe - 1
                    ' One line per row as n, a tab, then s(n); undefined rows are written with
                    ' their marker text.
                    scrittore.WriteLine(.Item(0, i).Value + vbTab + .Item(1, i).Value)
                Next
                scrittore.Flush()
                stream.Close()
            End If
        End With
    End Sub
End Class
