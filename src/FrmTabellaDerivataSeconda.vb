Imports System.IO
Public Class FrmTabellaDerivataSeconda
    Private Sub SplitContainer1_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SplitContainer1.SplitterMoved
        ' This keeps the top panel no taller than its designer height of 180, which holds the
        ' input controls.
        If SplitContainer1.SplitterDistance > 180 Then SplitContainer1.SplitterDistance = 180
    End Sub
    '-----------------------------------------------------------------------------------------------OK
    Private Sub PulsOk_Click(sender As System.Object, e As System.EventArgs) Handles PulsOk.Click
        ' The grid must be emptied first so that row indexes match the loop index below.
        DataGridView1.Rows.Clear()    'cancella la tabella

        'Variabili locali
        Dim min, max, pass As decimal       'x minimo, max e passo
        Dim Num_Passi As Integer
        Dim FY As String
        Dim y As Decimal
        Dim i, w, Dec As Integer  'indici
        Dim sy, FD As String         'variabile e laderivata trattate come stringa
        Dim sMin, sMax, sPass, out As String  'valori calcolati e trattati come stringa
        Dim DerFunzStr As Decimal
        Dim formato As String

        Dim FX As String
        Dim FX_Plus As String
        Dim FX_ph_Plus As String
        Dim FX_Meno As String

        sy = TextBoxFunzione.Text
        sy = Parser.preprocessa(sy)                  'preprocessa la funzione date dall'utente
        If sy = "" Then
            MsgPreprocessore()
            TextBoxFunzione.Focus()
            Exit Sub
        Else               'espressione ok, forse contiene parametri ma non ha importanza.
            'Convertili nei loro valori
            With FrmDefFunz.DataGridParametri
                For i = 0 To NumeroParametri - 1
                    ' Column 0 holds the parameter name and column 4 its value. The value is
                    ' wrapped in parentheses so a negative value keeps its precedence, e.g.
                    ' x^(-2).
                    sy = Replace(sy, .Item(0, i).Value, "(" & .Item(4, i).Value.ToString & ")")
                Next
            End With
            ' This evaluation at x = 1 is only a syntax check and its result is discarded. Only
            ' code 1 stops here, while the numeric fields below stop on any nonzero code.
            Parser.valuta(sy, "1")
            If Errore_Parser = 1 Then            'ci sono errori di sintassi
                MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
                TextBoxFunzione.Focus()
                Exit Sub
            End If
        End If


        sMin = TextBoxMin.Text      'prende il testo nella textbox 
        ' These fields are evaluated as constants with x set to 1. An x here would silently take
        ' the value 1, so it is rejected.
        If InStr(sMin, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBoxMin.Focus()
            Exit Sub
        End If
        sMin = Parser.preprocessa(sMin)  'preprocessa il testo dato dall'utente
        If sMin = "" Then             'testo non valido per il preprocessore
            ' Parameters are not substituted in the numeric fields, so this variant's code-2
            ' message tells the user not to use them.
            Msg1Preprocessore()
            TextBoxMin.Focus()
            Exit Sub
        End If
        sMin = Parser.valuta(sMin, "1")  'valuta il risultato
        If Errore_Parser > 0 Then        'c'è un errore di sintassi o di dati non validi
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBoxMin.Focus()
            Exit Sub
        End If
        min = CDbl(sMin)
        '-----------------------
        sMax = TextBoxMax.Text
        If InStr(sMax, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBoxMax.Focus()
            Exit Sub
        End If
        sMax = Parser.preprocessa(sMax)
        If sMax = "" Then
            Msg1Preprocessore()
            TextBoxMax.Focus()
            Exit Sub
        End If
        sMax = Parser.valuta(sMax, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBoxMax.Focus()
            Exit Sub
        End If
        max = CDbl(sMax)
        '-------------------------------------
        If min >= max Then
            MsgBox("Deve essere Min < Max")
            TextBoxMin.Focus()
            Exit Sub
        End If
        '------------------
        sPass = TextBoxPasso.Text
        If InStr(sPass, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBoxPasso.Focus()
            Exit Sub
        End If
        sPass = Parser.preprocessa(sPass)
        If sPass = "" Then
            Msg1Preprocessore()
            TextBoxPasso.Focus()
            Exit Sub
        End If
        sPass = Parser.valuta(sPass, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBoxPasso.Focus()
            Exit Sub
        End If
        pass = CDbl(sPass)
        ' A zero step would divide by zero when the steps are counted. A negative step would give
        ' a negative count and an empty table.
        If pass <= 0 Then
            MsgBox("Il passo deve essere positivo", MsgBoxStyle.Exclamation)
            TextBoxPasso.Focus()
            Exit Sub
        End If

        '----------------------------------------------------

        If (max - min) / pass > Integer.MaxValue Then Num_Passi = Integer.MaxValue Else Num_Passi = Convert.ToInt32((max - min) / pass) 'numero di righe della tabella
        ' The loop runs 0 To Num_Passi, which gives Num_Passi + 1 rows (-4..4 with step 0,1 gives
        ' 80 steps, 81 rows). Convert.ToInt32 rounds the ratio, so the last x can fall short of
        ' Max or go past it.
        If Num_Passi > 100000 Then              'la tabella è troppo grande
            MsgBox("La tabella contiene più di 100000 righe", MsgBoxStyle.Exclamation)
            TextBoxPasso.Focus()
            Exit Sub
        End If

        ' The list offers 0 to 6 digits. For example, 3 gives the format "0.###".
        Dec = ComboBox1.Text

        'Prepara la stringa di formattazione per Format (x f(x))
        formato = "0." & StrDup(Dec, "#")     'cifre decimali di f(x)
        '####################################################################
        'Inizio del ciclo di derivazione numerica
        Cursor.Current = Cursors.WaitCursor    'mette il mouse in clessidra (Stato occupato)
        For i = 0 To Num_Passi
            ' x is computed from the index rather than by adding the step each time, so it does
            ' not drift. With -4 and 0,1, i = 80 gives exactly 4.
            y = min + i * pass                       'x del passo corrente
            w = 0
            '--------------Costruzione delle funzioni-------------------------------
            FX_Plus = Replace(sy, "x", "(x+0,001)")
            FX_ph_Plus = Replace(sy, "x", "(x+0,0005)")
            FX_Meno = Replace(sy, "x", "(x-0,0005)")
            FX = Replace(sy, "x", "(x-0,001)")
            ' Five-point stencil with h = 0.0005 (2h = 0.001): -f(x+2h) + 16f(x+h) - 30f(x) +
            ' 16f(x-h) - f(x-2h). The offsets in the four strings above and the divisor below must
            ' change together.
            FY = "(-1*(" & FX_Plus & ")+16*(" & FX_ph_Plus & ")-30*(" & sy & ")+16*(" & FX_Meno & ")-1*(" & FX & "))"
            '-----------------------------------------------------------------------
            Parser.valuta(sy, Format(y, "0.#####"))      'verifica che non ci sia un buco
            w = w + Errore_Parser
            ' x is passed here with up to 16 decimals, while the cell and the point check use 5
            ' decimals.
            FD = Parser.valuta(FY, Format(y, "0.################"))
            w = w + Errore_Parser

            If w > 0 Then                     'qualche errore
                DataGridView1.Rows.Add(Format(y, "0.#####"), "Non def.", "Non def.", "")
                'Rende rossa la riga
                DataGridView1.Rows(i).DefaultCellStyle.ForeColor = Color.Red
            Else                            'tutto ok
                Try
                    ' The divisor is 12·h² = 12 · 0.0005² = 0.000003. For f = x^2 the stencil
                    ' gives 24·h² = 0.000006, and 0.000006 / 0.000003 = 2. CDec throws when FD is
                    ' not a number or is beyond the Decimal range. The loop then stops, and the
                    ' rows already added stay in the table.
                    DerFunzStr = CDec(FD) / 0.000003
                Catch FM As Exception
                    MsgBox("Overflow, impossibile completare la tabella", MsgBoxStyle.Exclamation)
                    Exit For
                End Try

                out = ""
                DataGridView1.Rows.Add(Format(y, "0.#####"), Format(DerFunzStr, formato), out)
                ' The sign is taken after rounding to 5 decimals, so any |f''| below 0.000005
                ' counts as zero. Such a row stays white with an empty label, whatever digit count
                ' was chosen for display.
                If Math.Round(DerFunzStr, 5, MidpointRounding.AwayFromZero) < 0 Then
                    ' Rows(i) is the row just added. This holds only because the grid is cleared
                    ' before the loop and each pass adds exactly one row.
                    DataGridView1.Rows(i).DefaultCellStyle.BackColor = Color.DarkGreen          'Verde scuro se la derivata è negativa
                    DataGridView1.Rows(i).DefaultCellStyle.ForeColor = Color.White
                    out = "concava"
                ElseIf Math.Round(DerFunzStr, 5, MidpointRounding.AwayFromZero) > 0 Then
                    DataGridView1.Rows(i).DefaultCellStyle.BackColor = Color.DarkOrange   'Arancio scuro se la derivata è positiva
                    DataGridView1.Rows(i).DefaultCellStyle.ForeColor = Color.White
                    out = "convessa"
                Else                       'nulla
                    DataGridView1.Rows(i).DefaultCellStyle.BackColor = Color.White
                    DataGridView1.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                    out = ""
                End If
                DataGridView1.Rows(i).Cells(2).Value = out
            End If
        Next
    End Sub
    '-----------------------------------------------------------------------------------------------
    Private Sub DataGridView1_CellMouseDoubleClick(sender As System.Object,
        e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDoubleClick
        If DataGridView1.RowCount = 0 Then Exit Sub
        Dim sy, sx, sz, voce, testo As String
        Dim i, black As Integer
        Dim C As Color

        sy = TextBoxFunzione.Text         'la funzione
        sy = Parser.preprocessa(sy)
        ' The function text is not kept from the table build, so preprocessing and parameter
        ' substitution are repeated here.
        With FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                sy = Replace(sy, .Item(0, i).Value, "(" & .Item(4, i).Value.ToString & ")")
            Next
        End With
        sx = CStr(DataGridView1.CurrentRow.Cells(0).Value)      'coordinata x
        sz = CStr(DataGridView1.CurrentRow.Cells(1).Value)      'coordinata y
        ' The point plotted is (x, f(x)), not f''. The cell value read just above is overwritten.
        ' x comes from the cell, so it is already rounded to 5 decimals.
        sz = Parser.valuta(sy, sx)
        ' Where f is undefined at this x, the double-click does nothing.
        If Errore_Parser > 0 Then
            Exit Sub
        Else
            sz = Format(CDbl(sz), "0.######")               'formatta il risultato con 6 cifre decimali (come stringa)

            C = DataGridView1.CurrentRow.DefaultCellStyle.BackColor  'prende il colore della funzione
            If C.IsEmpty Then C = DataGridView1.CurrentRow.DefaultCellStyle.ForeColor
            ' Rows where f'' rounds to zero are white, and their point is drawn in black instead.
            If C = Color.White Then C = Color.Black
            If FrmImpostazioni.CheckBoxRendering.Checked = True Then black = 1 Else black = 0
            testo = CStr(DataGridView1.CurrentRow.Cells(2).Value)           'tipo (concava, convessa, ecc.)
            'Al posto di questa parte derivata poniamo un punto
            'voce listbox
            voce = "PUNTO (" & sx & "; " & sz & ")"                           'punto nella pictureBox
            FrmGrafico.ListBoxOggetti.Items.Add(voce)
            FrmGrafico.DataGridOggetti.Rows.Add(C, 1, 1, 0, 100, 1, 0, "PUNTO", sx, sz, 3, 0, 0, 0, 20, black)
            'con testo
            voce = "TESTO (" & sx & "; " & sz & "); BASSO; PICCOLO; " & testo   'prepara il testo
            FrmGrafico.ListBoxOggetti.Items.Add(voce)
            FrmGrafico.DataGridOggetti.Rows.Add(C, 1, 1, 0, 100, 1, 0, "TESTO", sx, sz, 5, testo, "PICCOLO", "BASSO", 20, black)
            'fine parte derivata
            FrmGrafico.ListBoxOggetti.SelectedIndex = cont_grafici + 1
            FrmGrafico.PictureBox2.BackColor = C          'colore dell'oggetto nel quadratino
            ' Each double-click adds two objects to the plot (a point and its label), so the
            ' counter advances by 2.
            cont_grafici = cont_grafici + 2

            'disegna punto
            TracciaPunto(CDbl(sx), CDbl(sz), 3, C, black)

            'disegna il testo
            TracciaTesto(CDbl(sx), CDbl(sz), testo, C, "PICCOLO", "BASSO")

        End If
    End Sub
    '-------------------------------------------------MessaggioPreprocessore()------------------------------------OK
    Private Sub Msg1Preprocessore()
        'restituisce un messaggio se c'è un errore di preprocessore 
        Select Case Errore_Preprocessore
            Case 1                            '1 il valore è nullo (non ha senso), errors(1)="Valore non definito."
                MsgBox("Valore non definito", MsgBoxStyle.Exclamation)
            Case 2                            '2 la stringa contiene simboli non consentiti, errors(2)="Simbolo non valido"
                MsgBox("Simboli non consentiti. Non utilizzare parametri", MsgBoxStyle.Exclamation)
            Case 3                          '3 parentesi non bilanciate
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4                        '4 c'è stato un errore grave (oggetto non inizializzato, controllare la sintassi. errors(4)="Errore di sintassi (preprocessore)"
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select
    End Sub

    '-------------------------------------------------MessaggioPreprocessore()------------------------------------OK
    Private Sub MsgPreprocessore()
        'restituisce un messaggio se c'è un errore di preprocessore 
        Select Case Errore_Preprocessore
            Case 1                            '1 il valore è nullo (non ha senso), errors(1)="Valore non definito."
                MsgBox("Dato non definito", MsgBoxStyle.Exclamation)
            Case 2                            '2 la stringa contiene simboli non consentiti, errors(2)="Simbolo non valido"
                MsgBox("Simboli non consentiti o parametro non dichiarato", MsgBoxStyle.Exclamation)
            Case 3                          '3 parentesi non bilanciate
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4                        '4 c'è stato un errore grave (oggetto non inizializzato, controllare la sintassi. errors(4)="Errore di sintassi (preprocessore)"
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select
    End Sub
    '----------------------------------------------------------------------------------------------------
    Private Sub CopiaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopiaToolStripMenuItem.Click
        If DataGridView1.RowCount = 0 Then Exit Sub
        ' MultiSelect is off, so at most one cell is selected and copied.
        Clipboard.SetText(CStr(DataGridView1.SelectedCells(0).Value))
    End Sub
    '----------------------------------------------------------------------------------------------------
    Private Sub Label5_Click(sender As Object, e As System.EventArgs) Handles Label5.Click
        MsgBox("Tabella x, f''(x)" & vbCrLf & vbCrLf & "Riga arancione: f'' positiva, f concava verso l'alto" & vbCrLf & "Riga verde: f'' negativa, f concava verso il basso" & vbCrLf & "Riga bianca: f''=0, POSSIBILE punto di flesso" & vbCrLf & vbCrLf & "Attenzione: è possibile che la riga sia bianca ma la derivata seconda NON ESISTA" & vbCrLf & vbCrLf & "Doppio clic sulla riga: traccia il punto (x, f(x))" & vbCrLf & "Clic col destro: menu contestuale", MsgBoxStyle.Information, "Tabella x, f''(x)")
    End Sub

    Private Sub Label5_MouseEnter(sender As Object, e As System.EventArgs) Handles Label5.MouseEnter
        Label5.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label5_MouseLeave(sender As Object, e As System.EventArgs) Handles Label5.MouseLeave
        Label5.ForeColor = Color.DarkBlue
    End Sub
    Private Sub SalvaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalvaToolStripMenuItem.Click
        Dim wd As DataGridView = DataGridView1
        Dim numRighe As Integer = wd.RowCount
        Dim y As Integer
        SaveFileDialog1.RestoreDirectory = False
        SaveFileDialog1.DefaultExt = "txt"
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then  'finestra di dialogo standard

            Dim fs As New FileStream(SaveFileDialog1.FileName, FileMode.Create, FileAccess.Write)
            Dim objWriter As StreamWriter = New StreamWriter(fs)

            For y = 0 To numRighe - 1
                ' Only the x and f'' columns are written, separated by a tab. The concavity label
                ' is not saved.
                objWriter.WriteLine(wd.Item(0, y).Value + vbTab + wd.Item(1, y).Value)
            Next

            ' Only the FileStream is closed, not the writer, so this flush is what pushes the
            ' buffered text into the file.
            objWriter.Flush()

            fs.Close()     'Chiude il file.
        End If
        wd = Nothing
    End Sub

End Class
