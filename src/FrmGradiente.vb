''' <summary>
''' Checks the inputs for a gradient plot (a function f of x and y, a point x0, y0 and a value k)
''' and adds the gradient as a new row to FrmGrafico's object list and grid. PulsOk_Click checks
''' each input in turn. Each check runs preprocessa and then does a trial run of valuta with the
''' parameters from FrmDefFunz.DataGridParametri put in, and it reads the Errore_Preprocessore and
''' Errore_Parser flags right after those calls. The accepted text is kept in the class fields and
''' written to grid columns 8 to 16. ImpostaValoriDefault reads those same columns back into the
''' controls so a row can be edited. The shared cont_grafici counter is used as the index of the row
''' just added.
''' </summary>
Public Class FrmGradiente
    ''' <summary>
    ''' These fields carry each accepted input to the row built at the end of PulsOk_Click, and temp
    ''' is scratch space that every check loads again before it is used.
    ''' </summary>
    Dim fstr As String
    Dim x0str As String
    Dim y0str As String
    Dim kstr As String
    Dim temp As String
    Dim s As String
    Dim tipo As String
    Dim SoloVet As String

    ''' <summary>
    ''' Checking the box greys out both radio buttons, and clearing it enables them again. tipo is
    ''' still read from RadioButton1 in either case.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            RadioButton1.Enabled = False
            RadioButton2.Enabled = False
        Else
            RadioButton1.Enabled = True
            RadioButton2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The inputs are checked in the order f, x0, y0, k. The first failure shows a message, focuses
    ''' the box at fault and exits, so no row is added.
    ''' </summary>
    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click
        Dim j As Integer

        fstr = TextBox_f.Text
        fstr = Da_minuscolo_a_maiuscolo(fstr)

        'Verifica della correttezza della funzione f(x,y)
        temp = fstr
        ' x and y become (1) so the function can be trial-evaluated, e.g. "x^2+y" becomes
        ' "(1)^2+(1)".
        temp = Replace(temp, "x", "(1)")
        temp = Replace(temp, "y", "(1)")
        temp = preprocessa(temp)

        ' An empty result from preprocessa means it failed, and MsgPreprocessore reports which way
        ' from Errore_Preprocessore.
        If temp = "" Then
            MsgPreprocessore()
            TextBox_f.Focus()
            Exit Sub
        End If

        With FrmDefFunz.DataGridParametri
            ' Each parameter name from column 0 is replaced by its column-1 value in brackets,
            ' e.g. a parameter a with value 3 turns "2*a" into "2*(3)".
            For j = 0 To NumeroParametri - 1
                temp = Replace(temp, .Item(0, j).Value, "(" & .Item(1, j).Value.ToString & ")")
            Next
        End With

        'Valuta il polinomio
        valuta(temp, "1")
        ' The value from valuta is thrown away, and only the Errore_Parser flag decides here.
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_f.Focus()
            Exit Sub
        End If
        ' InseriscePer1 is applied to fstr, not to temp, so the stored text keeps x, y and the
        ' parameter names.
        fstr = InseriscePer1(fstr)

        'Verifica della correttezza di x0
        x0str = TextBox_x0.Text
        ' InStr is case-sensitive here, so only a lowercase x is rejected.
        If InStr(x0str, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_x0.Focus()
            Exit Sub
        End If

        ' x0str keeps the parameter names, and only the temp copy gets their values, so the grid
        ' stores the text the user typed.
        x0str = preprocessa(x0str)

        If x0str = "" Then
            MsgPreprocessore()
            TextBox_x0.Focus()
            Exit Sub
        End If
        temp = x0str

        With FrmDefFunz.DataGridParametri
            For j = 0 To NumeroParametri - 1
                temp = Replace(temp, .Item(0, j).Value, "(" & .Item(1, j).Value.ToString & ")")
            Next
        End With

        'Valuta il polinomio 
        valuta(temp, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_x0.Focus()
            Exit Sub
        End If

        'Verifica della correttezza di y0
        y0str = TextBox_y0.Text
        If InStr(y0str, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_y0.Focus()
            Exit Sub
        End If

        y0str = preprocessa(y0str)

        If y0str = "" Then
            MsgPreprocessore()
            TextBox_y0.Focus()
            Exit Sub
        End If

        temp = y0str

        'Sostituzione con i valori dei parametri
        With FrmDefFunz.DataGridParametri
            For j = 0 To NumeroParametri - 1
                temp = Replace(temp, .Item(0, j).Value, "(" & .Item(1, j).Value.ToString & ")")
            Next
        End With

        'Valuta il polinomio
        valuta(temp, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_y0.Focus()
            Exit Sub
        End If

        'Verifica della correttezza di k
        kstr = TextBox_k.Text
        If InStr(kstr, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_k.Focus()
            Exit Sub
        End If

        kstr = preprocessa(kstr)

        ' Msg1Preprocessore is used for k, since its messages say that parameters are not allowed.
        If kstr = "" Then
            Msg1Preprocessore()
            TextBox_k.Focus()
            Exit Sub
        End If
        ' k is evaluated as it stands, with no parameter values put in.
        temp = kstr
        temp = valuta(temp, "1")
        ' For k, any nonzero Errore_Parser rejects the input, not only 1.
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_k.Focus()
            Exit Sub
        End If

        ' temp is the String from valuta, so comparing it with 0 makes Visual Basic convert it to
        ' a number. k = 0 passes.
        If temp < 0 Then
            MsgBox("k non può essere negativo", MsgBoxStyle.Exclamation)
            TextBox_k.Focus()
            Exit Sub
        End If

        'Verifica il tipo di richiesta
        If RadioButton1.Checked = True Then
            tipo = "1"
        Else
            tipo = "2"
        End If

        If CheckBox1.Checked = True Then
            ' The number is converted to "1" or "0" and stored in column 16.
            SoloVet = 1
        Else
            SoloVet = 0
        End If

        'Definizione del vettore
        With FrmGrafico
            ' For example, f = x*y at (1; 2) with k = 0.5 gives "GRADIENTE DI " followed by fstr,
            ' then " IN (1; 2); k=0.5".
            s = "GRADIENTE DI " & fstr & " IN (" & x0str & "; " & y0str & "); k=" & kstr
            .ListBoxOggetti.Items.Add(s)
            ' cont_grafici is taken as the index of the item just added, and it is incremented
            ' after the row is written.
            .ListBoxOggetti.SelectedIndex = cont_grafici
            ' The cells are in column order: 7 "GRADIENTE", 8 f, 9 x0, 11 y0, 12 k, 13 tipo, 16
            ' SoloVet. The first cell is this form's back colour and the rest are fixed values.
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "GRADIENTE", fstr, x0str, 0, y0str, kstr, tipo, 0, 0, SoloVet)
        End With

        cont_grafici += 1
        FrmGrafico.Focus()

    End Sub

    Private Sub PulsNuovoParametro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsNuovoParametro.Click
        DialogNuovoParametro.ShowDialog()
    End Sub

    ''' <summary>
    ''' Error codes outside 1 to 4 show no message.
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
    Private Sub MsgPreprocessore()
        Select Case Errore_Preprocessore
            Case 1
                MsgBox("Componente non definita", MsgBoxStyle.Exclamation)
            Case 2
                MsgBox("Simboli non consentiti o parametro non dichiarato", MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select
    End Sub

    'Imposta i valori correnti nella finestra di definizione del gradiente
    Public Sub ImpostaValoriDefault(ByVal i As Integer)
        'Valore default per f
        TextBox_f.Text = FrmGrafico.DataGridOggetti.Item(8, i).Value

        'Valore default per x0
        TextBox_x0.Text = FrmGrafico.DataGridOggetti.Item(9, i).Value

        'Valore default per y0
        TextBox_y0.Text = FrmGrafico.DataGridOggetti.Item(11, i).Value

        'Valore default per k
        TextBox_k.Text = FrmGrafico.DataGridOggetti.Item(12, i).Value

        'Valore default per modulo/componenti (Radiobutton)
        Dim moduloComponente As String
        With FrmGrafico
            moduloComponente = .DataGridOggetti.Item(13, i).Value
        End With
        ' If column 13 holds neither "1" nor "2", both radio buttons are left as they were.
        If moduloComponente = "1" Then
            RadioButton1.Checked = True
        End If
        If moduloComponente = "2" Then
            RadioButton2.Checked = True
        End If

        'Valore default per "Visualizza solo il vettore" (Checkbox)
        If FrmGrafico.DataGridOggetti.Item(16, i).Value = "1" Then
            ' Only "1" in column 16 checks the box. A change here raises CheckBox1_CheckedChanged,
            ' which toggles the radio buttons.
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If
    End Sub

    Private Sub Label13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label13.Click
        Dim percorso As String
        percorso = My.Application.Info.DirectoryPath

        ' If Process.Start throws, for example because the file is missing or cannot be opened,
        ' control goes to Errore. Exit Sub stops the normal path from running on into that
        ' handler.
        On Error GoTo Errore
        Process.Start(percorso & "\info_gradiente.pdf")
        Exit Sub

Errore:
        MsgBox("File non accessibile." & Chr(13) & Chr(10) & Chr(13) & Chr(10) & "Possibili cause:" & _
                Chr(13) & Chr(10) & "    - Adobe Reader non installato" & _
                Chr(13) & Chr(10) & "    - File non trovato")

    End Sub

    ''' <summary>
    ''' The colour change on hover makes Label13 look like a link to the help file.
    ''' </summary>
    Private Sub Label13_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label13.MouseLeave
        Label13.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label13_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label13.MouseEnter
        Label13.ForeColor = Color.DodgerBlue
    End Sub
End Class
