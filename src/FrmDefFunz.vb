''' <summary>
''' Provides a calculator-style form for typing a function of x, choosing the interval it is defined
''' on and adding the result to the graph window. The keypad buttons edit TextBoxInput at the caret
''' through InserisciSimbolo and InserisciFunzione, and the radio buttons set TipoIntervallo and the
''' a/b bound boxes. PulsOk_Click preprocesses and syntax-checks the function and both bounds, then
''' pushes one new object into FrmGrafico, FrmCronologia and FrmDefPunto. ImpostaValoriDefault runs
''' the other way: it reloads the form from an existing graph row by parsing the list text that
''' PulsOk_Click built. Closing only hides the form and resets it, so the same instance is reused.
''' </summary>
Public Class FrmDefFunz

    'Variabile per la dichiarazione del tipo di intervallo
    Private TipoIntervallo As Integer

    ''' <summary>
    ''' Inserts f followed by parentheses at the caret and wraps any selected text as the argument.
    ''' For example, with text "abc" and "b" selected (SelectionStart 1, length 1), SIN gives
    ''' "aSIN(b)c".
    ''' </summary>
    Private Sub InserisciFunzione(ByVal f As String)
        'Inserimento di una funzione da tastiera
        TextBoxInput.Focus()
        Dim testo As String = TextBoxInput.Text
        Dim posiz As Integer = TextBoxInput.SelectionStart
        Dim lun As Integer = TextBoxInput.SelectionLength
        ' SelectionStart is zero-based but Mid is one-based, so posiz becomes the one-based index
        ' of the first selected character.
        posiz = posiz + 1

        ' Builds the text before the selection, then f and "(", then the selected text, then ")"
        ' and the rest. When nothing is selected the middle Mid returns "" and the result is f
        ' followed by an empty pair "()".
        testo = Mid(testo, 1, posiz - 1) & f & "(" & Mid(testo, posiz, lun) & ")" & Mid(testo, posiz + lun)
        TextBoxInput.Text = testo

        ' Setting Text resets the caret, so it is placed again. With "abc", caret 1 and SIN:
        ' without a selection posiz 2 + 0 + 3 = 5 puts it inside "aSIN()bc"; with "b" selected, 2
        ' + 1 + 3 + 1 = 7 puts it after the ")" of "aSIN(b)c".
        If lun = 0 Then
            TextBoxInput.SelectionStart = posiz + lun + Len(f)
        Else
            TextBoxInput.SelectionStart = posiz + lun + Len(f) + 1
        End If
    End Sub

    ''' <summary>
    ''' Replaces the current selection, or inserts at the caret when nothing is selected, with simb,
    ''' then leaves the caret right after it.
    ''' </summary>
    Private Sub InserisciSimbolo(ByVal simb As String)
        'Inserimento di un simbolo da tastiera
        TextBoxInput.Focus()
        Dim testo As String = TextBoxInput.Text
        Dim posiz As Integer = TextBoxInput.SelectionStart
        Dim lun As Integer = TextBoxInput.SelectionLength
        posiz = posiz + 1

        testo = Mid(testo, 1, posiz - 1) & simb & Mid(testo, posiz + lun)
        TextBoxInput.Text = testo
        ' With "abc", "b" selected and "PI", the text becomes "aPIc" and the caret is set to 2 + 2
        ' - 1 = 3, just after "PI".
        TextBoxInput.SelectionStart = posiz + Len(simb) - 1
    End Sub

    Private Sub PulsE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsE.Click
        InserisciSimbolo("E")
    End Sub

    Private Sub PulsPi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsPi.Click
        InserisciSimbolo("PI")
    End Sub

    Private Sub PulsSin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsSin.Click
        InserisciFunzione("SIN")
    End Sub

    Private Sub PulsCos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsCos.Click
        InserisciFunzione("COS")
    End Sub

    Private Sub PulsTan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsTan.Click
        InserisciFunzione("TAN")
    End Sub

    Private Sub PulsSinh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsSinh.Click
        InserisciFunzione("SINH")
    End Sub

    Private Sub PulsCosh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsCosh.Click
        InserisciFunzione("COSH")
    End Sub

    Private Sub PulsTanh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsTanh.Click
        InserisciFunzione("TANH")
    End Sub

    ''' <summary>
    ''' An empty name makes InserisciFunzione wrap the selection, or insert, in a bare pair of
    ''' parentheses.
    ''' </summary>
    Private Sub PulsParentesi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsParentesi.Click
        InserisciFunzione("")
    End Sub

    Private Sub PulsSqrt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsSqrt.Click
        InserisciFunzione("SQRT")
    End Sub

    Private Sub PulsPiù_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsPiù.Click
        InserisciSimbolo("+")
    End Sub

    Private Sub Puls0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Puls0.Click
        InserisciSimbolo("0")
    End Sub

    Private Sub Puls1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Puls1.Click
        InserisciSimbolo("1")
    End Sub

    Private Sub Puls2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Puls2.Click
        InserisciSimbolo("2")
    End Sub

    Private Sub Puls3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Puls3.Click
        InserisciSimbolo("3")
    End Sub

    Private Sub Puls4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Puls4.Click
        InserisciSimbolo("4")
    End Sub

    Private Sub Puls5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Puls5.Click
        InserisciSimbolo("5")
    End Sub

    Private Sub Puls6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Puls6.Click
        InserisciSimbolo("6")
    End Sub

    Private Sub Puls7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Puls7.Click
        InserisciSimbolo("7")
    End Sub

    Private Sub Puls8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Puls8.Click
        InserisciSimbolo("8")
    End Sub

    Private Sub Puls9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Puls9.Click
        InserisciSimbolo("9")
    End Sub

    Private Sub PulsVirgola_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsVirgola.Click
        InserisciSimbolo(",")
    End Sub

    Private Sub PulsParentAperta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsParentAperta.Click
        InserisciSimbolo("(")
    End Sub

    Private Sub PulsParentChiusa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsParentChiusa.Click
        InserisciSimbolo(")")
    End Sub

    Private Sub PulsMeno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsMeno.Click
        InserisciSimbolo("-")
    End Sub

    Private Sub PulsPer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsPer.Click
        InserisciSimbolo("*")
    End Sub

    Private Sub PulsDiviso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsDiviso.Click
        InserisciSimbolo("/")
    End Sub

    Private Sub PulsPotenza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsPotenza.Click
        InserisciSimbolo("^")
    End Sub

    Private Sub PulsASin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsASin.Click
        InserisciFunzione("ASIN")
    End Sub

    Private Sub PulsLn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsLn.Click
        InserisciFunzione("LN")
    End Sub

    Private Sub PulsAbs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsAbs.Click
        InserisciFunzione("ABS")
    End Sub

    Private Sub PulsSign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsSign.Click
        InserisciFunzione("SIGN")
    End Sub

    Private Sub PulsCbrt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsCbrt.Click
        InserisciFunzione("CBRT")
    End Sub

    Private Sub PulsLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsLog.Click
        InserisciFunzione("LOG")
    End Sub

    Private Sub PulsAcos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsAcos.Click
        InserisciFunzione("ACOS")
    End Sub

    Private Sub PulsInt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsInt.Click
        InserisciFunzione("INT")
    End Sub

    Private Sub PulsAtan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsAtan.Click
        InserisciFunzione("ATAN")
    End Sub

    Private Sub PulsTrunc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsTrunc.Click
        InserisciFunzione("TRUNC")
    End Sub

    Private Sub PulsX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsX.Click
        InserisciSimbolo("x")
    End Sub

    Private Sub PulsRound_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsRound.Click
        InserisciFunzione("ROUND")
    End Sub

    Private Sub PulsFact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsFact.Click
        InserisciFunzione("FACT")
    End Sub

    Private Sub PulsClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsClear.Click
        TextBoxInput.Text = ""
        TextBoxInput.Focus()
    End Sub

    ''' <summary>
    ''' Validates the function and the interval bounds in order and returns at the first failure,
    ''' leaving focus on the offending box. Only when every check passes does it register the new
    ''' graph object in the other forms.
    ''' </summary>
    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click
        Dim funz As String = TextBoxInput.Text

        'Inizio Preprocessamento del testo
        funz = preprocessa(funz)

        ' Only the copy gets parameter values substituted for the check; funz keeps the parameter
        ' names and is the text that gets stored and shown.
        Dim funz_check As String = funz
        Dim i As Integer
        'Sostituzione dei parametri
        With DataGridParametri
            For i = 0 To NumeroParametri - 1
                ' Replaces each declared parameter name (column 0) with its value in parentheses
                ' (column 1). For example, k = 2 turns "k*x" into "(2)*x", so PassaTestSintassi
                ' sees only numbers and x.
                funz_check = Replace(funz_check, .Item(0, i).Value, "(" & (.Item(1, i).Value).ToString & ")")
            Next
        End With

        ' An empty string here means preprocessa rejected the input, and Errore_Preprocessore
        ' carries the reason shown in the Else branch.
        If funz_check <> "" Then
            If PassaTestSintassi(funz_check) = False Then
                MsgBox("Errore di sintassi (parser)" + vbCrLf + vbCrLf + _
                       "Errore frequente:" + vbCrLf + _
                       "f(x)^x^2 genera un errore, digitare, a seconda dei casi, f(x)^(x^2) o (f(x)^x)^2" + vbCrLf, MsgBoxStyle.Exclamation)
                TextBoxInput.Focus()
                Exit Sub
            End If
        Else
            Select Case Errore_Preprocessore
                Case 1
                    MsgBox("Definire una funzione, ad es. x^2+2x+1", MsgBoxStyle.Exclamation)
                Case 2
                    MsgBox("Simboli non consentiti o parametro non dichiarato" + vbCrLf + vbCrLf + _
                           "Errore frequente:" + vbCrLf + _
                           "le funzioni devono essere digitate in caratteri tutti minuscoli o tutti maiuscoli, as es. cosx oppure COSx; i parametri e la x in caratteri minuscoli, come ad es. in kcosx o kCOSx (avendo dichiarato il parametro k)", MsgBoxStyle.Exclamation)
                Case 3
                    MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
                Case 4
                    MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
                Case Else
                    MsgBox("Errore non previsto", MsgBoxStyle.Exclamation)
            End Select
            TextBoxInput.Focus()
            Exit Sub
        End If

        ' aa will hold the evaluated bound; a keeps the preprocessed text that is displayed in the
        ' list.
        Dim a As String = TextBox_a.Text
        Dim aa As String = a

        ' The "-INF" text acts as the marker for an unbounded lower end and skips every check and
        ' evaluation.
        If a <> "-INF" Then
            'Esegue il preprocessamento della stringa
            If InStr(a, "x") > 0 Then
                MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
                TextBox_a.Focus()
                Exit Sub
            End If
            ' x is refused before this step because a bound has to be a constant expression.
            a = preprocessa(a)
            If a = "" Then
                Msg1Preprocessore()
                TextBox_a.Focus()
                Exit Sub
            End If

            'Passa l'espressione al parser
            aa = valuta(a, "1")
            'In base al valore ritornato dal parser ...
            If Errore_Parser > 0 Then
                MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
                TextBox_a.Focus()
                Exit Sub
            End If
        End If

        Dim b As String = TextBox_b.Text
        Dim bb As String = b

        ' Same steps as the lower bound, with "+INF" as the marker for an unbounded upper end.
        If b <> "+INF" Then
            'Esegue il preprocessamento della stringa
            If InStr(b, "x") > 0 Then
                MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
                TextBox_b.Focus()
                Exit Sub
            End If
            b = preprocessa(b)
            If b = "" Then
                Msg1Preprocessore()
                TextBox_b.Focus()
                Exit Sub
            End If

            'Passa l'espressione al parser
            bb = valuta(b, "1")
            'In base al valore ritornato dal parser ...
            If Errore_Parser > 0 Then
                MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
                TextBox_b.Focus()
                Exit Sub
            End If
        End If


        ' Both ends are compared numerically only when both are finite. Equal bounds fail too: a =
        ' 2 and b = 2 is rejected.
        If a <> "-INF" And b <> "+INF" Then
            If CDbl(aa) >= CDbl(bb) Then
                MsgBox("Deve essere a < b", MsgBoxStyle.Exclamation)
                TextBox_a.Focus()
                Exit Sub
            End If
        End If

        'Parentesi di apertura e chiusura dell'intervallo
        Dim StringaIntervallo As String = ""
        Dim ChiusuraIntervallo As String = ""
        ' Maps the interval type to its brackets: 0, 3, 4 and 8 are open at both ends, 1 and 7 are
        ' closed on the right, 2 and 6 are closed on the left, and 5 is closed at both ends.
        Select Case TipoIntervallo
            Case 0, 3, 4, 8
                StringaIntervallo = "("
                ChiusuraIntervallo = ")"
            Case 1, 7
                StringaIntervallo = "("
                ChiusuraIntervallo = "]"
            Case 2, 6
                StringaIntervallo = "["
                ChiusuraIntervallo = ")"
            Case 5
                StringaIntervallo = "["
                ChiusuraIntervallo = "]"
        End Select

        'Creazione della stringhe da visualizzare nella listbox
        Dim stringa_lista As String
        ' For example, "x^2 CON x IN [0; 1)" for type 6. ImpostaValoriDefault parses this exact
        ' layout back, so any change to the separators must be made in both places.
        stringa_lista = funz & " CON x IN " & StringaIntervallo & a & "; " & b & ChiusuraIntervallo

        'Aggiunte all'oggetto grafica
        FrmGrafico.Focus()

        'Aggiunta alla listbox ListBoxOggetti
        FrmGrafico.ListBoxOggetti.Items.Add(stringa_lista)
        ' cont_grafici is used as the index of the item just added and only then incremented, so
        ' it has to match the list's item count before the Add.
        FrmGrafico.ListBoxOggetti.SelectedIndex = cont_grafici

        'Aggiunta al datagrid  DataGridOggetti
        FrmGrafico.DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 1, 0, "GRAF", _
                  aa, bb, 0, funz, TipoIntervallo)

        ' In the row just added, column 11 holds funz and column 12 holds TipoIntervallo;
        ' ImpostaValoriDefault reads them back by these indexes. The evaluated bounds aa and bb,
        ' or the INF markers, go in columns 8 and 9.
        cont_grafici += 1

        'Aggiunta all'oggetto FrmCronologia
        FrmCronologia.ListBoxCronologia.Items.Add(stringa_lista)
        ' The counter is increased first so that num_oggetti - 1 selects the entry just added.
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

        'Abilita il checkBox 'Continuità di piazzamento' per gli oggetti successivi
        FrmImpostazioni.CheckBoxContinuità.Checked = True

        'Modifica la TextBox f(x) del form FrmDefPunto
        FrmDefPunto.TextBoxFunzSel.Text = "f(x) = " & funz

        'Abilita la lettura della CheckBox 'Ordinata' nel form FrmDefPunto
        FrmDefPunto.CheckBoxOrdinata.Enabled = True
        FrmDefPunto.Label2.Enabled = True

        'Abilita gli item FrmGrafico.ContextMenuStrip1  
        FrmGrafico.CopiaFunzioneContextMenuItem.Enabled = True
        FrmGrafico.TabulaFunzioneContextMenuItem.Enabled = True

    End Sub

    ''' <summary>
    ''' The dialog is modal, so focus returns to the input box only after it closes.
    ''' </summary>
    Private Sub PulsDefParametro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsDefParametro.Click
        'Inserimento di nuovi parametri
        DialogNuovoParametro.ShowDialog()
        TextBoxInput.Focus()
    End Sub

    ''' <summary>
    ''' Resets the inputs to an unbounded interval and cancels the close, so the form is only hidden
    ''' and keeps its state for the next Show. Checking RadioButton00 also runs its handler, which
    ''' disables the bound boxes.
    ''' </summary>
    Private Sub FrmDefFunz_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Azzera il TextBox di input per il successivo uso
        TextBoxInput.Text = ""
        TextBox_a.Text = "-INF"
        TextBox_b.Text = "+INF"
        RadioButton00.Checked = True
        e.Cancel = True  'Imposta e.Cancel=True per evitare lo scarico del Form
        Me.Visible = False
        FrmAltreFunzioni.Close()
    End Sub

    ''' <summary>
    ''' Each radio handler writes TipoIntervallo whether its button is being checked or unchecked.
    ''' Only the Checked branch changes the labels, the bound boxes and their texts.
    ''' </summary>
    Private Sub RadioButton00_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton00.CheckedChanged
        TipoIntervallo = 0
        If RadioButton00.Checked Then
            Label1.Enabled = False
            Label2.Enabled = False
            TextBox_a.Enabled = False
            TextBox_b.Enabled = False
            TextBox_a.Text = "-INF"
            TextBox_b.Text = "+INF"
        End If
    End Sub

    ''' <summary>
    ''' Types 1 and 3 fix the lower end at "-INF" and leave only b editable.
    ''' </summary>
    Private Sub RadioButton01_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton01.CheckedChanged
        TipoIntervallo = 1
        If RadioButton01.Checked Then
            Label1.Enabled = False
            Label2.Enabled = True
            TextBox_a.Enabled = False
            TextBox_b.Enabled = True
            TextBox_a.Text = "-INF"
            ' An INF marker is cleared so that a finite bound has to be typed, and focus moves
            ' there only when the box is empty.
            If InStr(TextBox_b.Text, "INF") > 0 Then TextBox_b.Text = ""
            If TextBox_b.Text = "" Then TextBox_b.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Types 2 and 4 are the mirror case: a is editable and b is fixed at "+INF".
    ''' </summary>
    Private Sub RadioButton02_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton02.CheckedChanged
        TipoIntervallo = 2
        If RadioButton02.Checked Then
            Label1.Enabled = True
            Label2.Enabled = False
            TextBox_a.Enabled = True
            TextBox_b.Enabled = False
            If InStr(TextBox_a.Text, "INF") > 0 Then TextBox_a.Text = ""
            TextBox_b.Text = "+INF"
            If TextBox_a.Text = "" Then TextBox_a.Focus()
        End If
    End Sub

    Private Sub RadioButton03_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton03.CheckedChanged
        TipoIntervallo = 3
        If RadioButton03.Checked Then
            Label1.Enabled = False
            Label2.Enabled = True
            TextBox_a.Enabled = False
            TextBox_b.Enabled = True
            TextBox_a.Text = "-INF"
            If InStr(TextBox_b.Text, "INF") > 0 Then TextBox_b.Text = ""
            If TextBox_b.Text = "" Then TextBox_b.Focus()
        End If
    End Sub

    Private Sub RadioButton04_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton04.CheckedChanged
        TipoIntervallo = 4
        If RadioButton04.Checked Then
            Label1.Enabled = True
            Label2.Enabled = False
            TextBox_a.Enabled = True
            TextBox_b.Enabled = False
            If InStr(TextBox_a.Text, "INF") > 0 Then TextBox_a.Text = ""
            TextBox_b.Text = "+INF"
            If TextBox_a.Text = "" Then TextBox_a.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Types 5 to 8 need both bounds. When both boxes are empty, Exit Sub leaves focus on a rather
    ''' than letting b take it.
    ''' </summary>
    Private Sub RadioButton05_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton05.CheckedChanged
        TipoIntervallo = 5
        If RadioButton05.Checked Then
            Label1.Enabled = True
            Label2.Enabled = True
            TextBox_a.Enabled = True
            TextBox_b.Enabled = True
            If InStr(TextBox_a.Text, "INF") > 0 Then TextBox_a.Text = ""
            If InStr(TextBox_b.Text, "INF") > 0 Then TextBox_b.Text = ""
            If TextBox_a.Text = "" Then TextBox_a.Focus() : Exit Sub
            If TextBox_b.Text = "" Then TextBox_b.Focus()
        End If
    End Sub

    Private Sub RadioButton06_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton06.CheckedChanged
        TipoIntervallo = 6
        If RadioButton06.Checked Then
            Label1.Enabled = True
            Label2.Enabled = True
            TextBox_a.Enabled = True
            TextBox_b.Enabled = True
            If InStr(TextBox_a.Text, "INF") > 0 Then TextBox_a.Text = ""
            If InStr(TextBox_b.Text, "INF") > 0 Then TextBox_b.Text = ""
            If TextBox_a.Text = "" Then TextBox_a.Focus() : Exit Sub
            If TextBox_b.Text = "" Then TextBox_b.Focus()
        End If
    End Sub

    Private Sub RadioButton07_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton07.CheckedChanged
        TipoIntervallo = 7
        If RadioButton07.Checked Then
            Label1.Enabled = True
            Label2.Enabled = True
            TextBox_a.Enabled = True
            TextBox_b.Enabled = True
            If InStr(TextBox_a.Text, "INF") > 0 Then TextBox_a.Text = ""
            If InStr(TextBox_b.Text, "INF") > 0 Then TextBox_b.Text = ""
            If TextBox_a.Text = "" Then TextBox_a.Focus() : Exit Sub
            If TextBox_b.Text = "" Then TextBox_b.Focus()
        End If
    End Sub

    Private Sub RadioButton08_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton08.CheckedChanged
        TipoIntervallo = 8
        If RadioButton08.Checked Then
            Label1.Enabled = True
            Label2.Enabled = True
            TextBox_a.Enabled = True
            TextBox_b.Enabled = True
            If InStr(TextBox_a.Text, "INF") > 0 Then TextBox_a.Text = ""
            If InStr(TextBox_b.Text, "INF") > 0 Then TextBox_b.Text = ""
            If TextBox_a.Text = "" Then TextBox_a.Focus() : Exit Sub
            If TextBox_b.Text = "" Then TextBox_b.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Shows the preprocessor error for a bound. It has no Case Else, so any other code shows no
    ''' message.
    ''' </summary>
    Private Sub Msg1Preprocessore()
        Select Case Errore_Preprocessore
            Case 1
                MsgBox("Valore non definito", MsgBoxStyle.Exclamation)
            Case 2
                MsgBox("Simboli non consentiti. Non utilizzare parametri", MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select
    End Sub

    Private Sub Label5_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.MouseEnter
        Label5.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.MouseLeave
        Label5.ForeColor = Color.Blue
    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        Dim posizione As New System.Drawing.Point

        ' Opens the extra-functions window 100 pixels left of this form's right edge and 20 pixels
        ' below its top.
        posizione.X = Me.Location.X + Me.Width - 100
        posizione.Y = Me.Location.Y + 20
        FrmAltreFunzioni.Location = posizione

        FrmAltreFunzioni.Show()

    End Sub


    ''' <summary>
    ''' Loads the form from graph object i: the function from column 11, the bounds parsed from the
    ''' list text, and the interval type from column 12.
    ''' </summary>
    Public Sub ImpostaValoriDefault(ByVal i As Integer)

        TextBoxInput.Text = FrmGrafico.DataGridOggetti.Item(11, i).Value

        Dim testo As String = CStr(FrmGrafico.ListBoxOggetti.Items(i))
        Dim pos As Integer

        ' "CON x IN " plus the bracket is 10 characters, so pos + 10 starts at the lower bound
        ' whichever bracket was used.
        pos = InStr(testo, "CON x IN [")
        If pos = 0 Then pos = InStr(testo, "CON x IN (")
        testo = Mid(testo, pos + 10)

        pos = InStr(testo, ";")
        TextBox_a.Text = Mid(testo, 1, pos - 1)
        testo = Mid(testo, pos + 1)
        ' Tracing "0; 1)": the ";" is at 2, so a = "0"; the rest is " 1)", and Mid from 2 with
        ' length 3 - 2 = 1 drops the leading space and the closing bracket, giving b = "1".
        TextBox_b.Text = Mid(testo, 2, Len(testo) - 2)

        Dim valore_tipo As Integer
        valore_tipo = FrmGrafico.DataGridOggetti.Item(12, i).Value

        ' Checking the button runs its CheckedChanged handler, which sets TipoIntervallo and
        ' clears any INF text in an editable box. The bounds loaded above are finite exactly where
        ' that type makes the box editable, so they are kept.
        If valore_tipo = 0 Then
            RadioButton00.Checked = True
        ElseIf valore_tipo = 1 Then
            RadioButton01.Checked = True
        ElseIf valore_tipo = 2 Then
            RadioButton02.Checked = True
        ElseIf valore_tipo = 3 Then
            RadioButton03.Checked = True
        ElseIf valore_tipo = 4 Then
            RadioButton04.Checked = True
        ElseIf valore_tipo = 5 Then
            RadioButton05.Checked = True
        ElseIf valore_tipo = 6 Then
            RadioButton06.Checked = True
        ElseIf valore_tipo = 7 Then
            RadioButton07.Checked = True
        ElseIf valore_tipo = 8 Then
            RadioButton08.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the browser form with a fixed title and loads the help video page.
    ''' </summary>
    Private Sub PulsHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsHelp.Click
        Dim url As String

        FrmBrowser.Text = "EffeDiX - Videoguida - Video 01"
        FrmBrowser.Show()

        url = "https://www.videoguida.example/EffeDiX/video001.htm"
        FrmBrowser.WebBrowser1.Navigate(url)

    End Sub

    Private Sub Label6_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.MouseEnter
        Label6.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label6_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.MouseLeave
        Label6.ForeColor = Color.Blue
    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        Dim posizione As New System.Drawing.Point

        ' Places the window 20 pixels right of and below this form's corner, preselects entry 1 of
        ' its combo box and shows it modally.
        posizione.X = Me.Location.X + 20
        posizione.Y = Me.Location.Y + 20
        FrmFunzIterata.Location = posizione

        FrmFunzIterata.ComboBox1.SelectedIndex = 1
        FrmFunzIterata.ShowDialog()
    End Sub

    Private Sub Label7_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.MouseEnter
        Label7.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label7_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.MouseLeave
        Label7.ForeColor = Color.Blue
    End Sub

    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click

        ' The table window is shown first, then given entry 4 and a copy of the current function,
        ' with its caret set at the end of the text.
        FrmTabella.Show()
        FrmTabella.ComboBox1.SelectedIndex = 4
        FrmTabella.TextBoxFunzione.Text = TextBoxInput.Text
        FrmTabella.TextBoxFunzione.SelectionStart = Len(TextBoxInput.Text)
        FrmTabella.TextBoxFunzione.Focus()

    End Sub

End Class
