''' <summary>
''' Collects the settings for an orbit diagram over a range of starting values x0, checks them, and
''' records the diagram as a new object in FrmGrafico and in FrmCronologia's history. Each
''' expression field goes through preprocessa and then a trial valuta call, with failures read from
''' the shared Errore_Preprocessore and Errore_Parser flags. PulsOk_Click stores the min/max range
''' and the m/n counts as "a;b" strings in grid cells 11 and 13. ImpostaValoriDefault splits those
''' same cells back into the text boxes. The shared counters cont_grafici and num_oggetti track the
''' selected list entry in each form.
''' </summary>
Public Class FrmDiagrammaOrbiteX0
    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click

        Dim stringa1 As String, stringa2 As String, stringa3 As String, stringa4 As String
        Dim stringa As String, valmin As String
        Dim valmax As String, num_pti As String, n As String

        stringa1 = TextBox_a.Text
        ' preprocessa signals failure with an empty string, and the reason is left in
        ' Errore_Preprocessore for Msg1Preprocessore to report.
        stringa1 = preprocessa(stringa1)
        If stringa1 = "" Then
            Msg1Preprocessore()
            TextBox_a.Focus()
            Exit Sub
        Else
            ' The value returned here is discarded; the call is only a parse check, and the
            ' outcome is read from Errore_Parser.
            valuta(stringa1, "1")
            If Errore_Parser = 1 Then
                MsgBox("Errore di sintassi o parametro non consentito", MsgBoxStyle.Exclamation)
                TextBox_a.Focus()
                Exit Sub
            End If
        End If


        stringa2 = TextBoxMin.Text
        ' The x0 bounds and the step must be constants, so the raw text is rejected if it contains
        ' the variable symbol before any preprocessing.
        If InStr(stringa2, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBoxMin.Focus()
            Exit Sub
        End If
        stringa2 = preprocessa(stringa2)
        If stringa2 = "" Then
            Msg1Preprocessore()
            TextBoxMin.Focus()
            Exit Sub
        Else
            valuta(stringa2, "1")
            If Errore_Parser > 0 Then
                MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
                TextBoxMin.Focus()
                Exit Sub
            End If
        End If


        stringa3 = TextBoxMax.Text
        If InStr(stringa3, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBoxMax.Focus()
            Exit Sub
        End If
        stringa3 = preprocessa(stringa3)
        If stringa3 = "" Then
            Msg1Preprocessore()
            TextBoxMax.Focus()
            Exit Sub
        Else
            valuta(stringa3, "1")
            If Errore_Parser > 0 Then
                MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
                TextBoxMax.Focus()
                Exit Sub
            End If
        End If

        ' The bounds are evaluated again to compare them numerically; equal bounds pass, so min 2
        ' with max 1 is rejected but 1 with 1 is accepted.
        valmin = valuta(stringa2, "1")
        valmax = valuta(stringa3, "1")
        If CDbl(valmin) > CDbl(valmax) Then
            MsgBox("Deve essere min ≤ max", MsgBoxStyle.Exclamation)
            TextBoxMax.Focus()
            Exit Sub
        End If

        stringa4 = TextBoxPasso.Text
        If InStr(stringa4, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBoxPasso.Focus()
            Exit Sub
        End If
        stringa4 = preprocessa(stringa4)
        If stringa4 = "" Then
            Msg1Preprocessore()
            TextBoxPasso.Focus()
            Exit Sub
        Else
            valuta(stringa4, "1")
            If Errore_Parser > 0 Then
                MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
                TextBoxPasso.Focus()
                Exit Sub
            End If
        End If

        num_pti = TextBoxM.Text
        If Not ValidaNumeroInteroPositivo(num_pti) Then
            TextBoxM.Focus()
            Exit Sub
        End If

        n = TextBoxN.Text
        If Not ValidaNumeroInteroNonNegativo(n) Then
            TextBoxN.Focus()
            Exit Sub
        End If
        ' m is the number of points and n must stay below it: with m = 100, n = 99 is accepted and
        ' n = 100 is rejected.
        If CInt(n) >= CInt(num_pti) Then
            MsgBox("Deve essere n < m", MsgBoxStyle.Exclamation)
            TextBoxN.Focus()
            Exit Sub
        End If



        ' Column 13 holds "m;n" in the same semicolon form as column 11, which
        ' ImpostaValoriDefault relies on when it splits the values.
        With FrmGrafico

            ' numero identificativo
            ' 0 = diagramma orbite x0, 
            ' 1 = orbita, 
            ' 2 = retta, 
            ' 3 = diagramma orbite r, 
            ' 4 = successione n-esima, 
            ' 5 = successione seguente, 
            ' 6 = attrattore

            ' categoria
            ' 0 = return map, 
            ' 1 = costruzione grafica, 
            ' 2 = successione n-esimo, 
            ' 3 = successione seguente

            ' campo 8 = funzione
            ' campo 11 = valori iniziali dell'asse delle x, separati da ;
            ' campo 12 = passo duale di avanzamento asse delle x

            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 0, 0, 0, "DIAG ORBITE X0", _
            stringa1, "", 0, stringa2 & ";" & stringa3, stringa4, num_pti & ";" & n)

            stringa = "DIAGRAMMA DELLE ORBITE AL VARIARE DI x0 CON F(x)= " & stringa1 & _
            "; MIN DI x0= " & stringa2 & "; MAX DI x0= " & stringa3 & "; PASSO= " & stringa4 & _
            "; NUM. PUNTI= " & num_pti & "; N= " & n
            .ListBoxOggetti.Items.Add(stringa)
            ' cont_grafici is read before it is incremented, so it must equal the number of items
            ' already in the list for the new entry to be selected.
            .ListBoxOggetti.SelectedIndex = cont_grafici

            cont_grafici = cont_grafici + 1

        End With

        With FrmCronologia

            .ListBoxCronologia.Items.Add(stringa)
            .num_oggetti += 1
            ' The counter is increased first, so num_oggetti - 1 is the index of the line just
            ' added.
            .ListBoxCronologia.SelectedIndex = .num_oggetti - 1

        End With

        FrmGrafico.Focus()

    End Sub

    ''' <summary>
    ''' Turns the Errore_Preprocessore code into a message; any code other than 1 to 4 shows
    ''' nothing.
    ''' </summary>
    Private Sub Msg1Preprocessore()

        Select Case Errore_Preprocessore
            Case 1
                MsgBox("Valore non definito", MsgBoxStyle.Exclamation)
            Case 2
                MsgBox("Simboli non consentiti. Non utilizzare parametri", _
                MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select

    End Sub

    ''' <summary>
    ''' Refills the form from grid row i, the reverse of the Rows.Add in PulsOk_Click.
    ''' </summary>
    Public Sub ImpostaValoriDefault(ByVal i As Integer)
        Dim intervallo_xo As String, indice As Integer

        TextBox_a.Text = FrmGrafico.DataGridOggetti.Item(8, i).Value

        intervallo_xo = FrmGrafico.DataGridOggetti.Item(11, i).Value
        ' indice is the length of the part before ";": for "0;1", InStr gives 2, so indice is 1,
        ' Mid(…, 1, 1) gives "0" and Mid(…, 3) gives "1". The cell must contain a semicolon.
        indice = InStr(intervallo_xo, ";") - 1
        TextBoxMin.Text = Mid(intervallo_xo, 1, indice)
        TextBoxMax.Text = Mid(intervallo_xo, indice + 2)

        TextBoxPasso.Text = FrmGrafico.DataGridOggetti.Item(12, i).Value

        Dim ris1 As String

        ris1 = FrmGrafico.DataGridOggetti.Item(13, i).Value
        ' Same split for "m;n": "100;5" gives "100" for m and "5" for n.
        indice = InStr(ris1, ";") - 1
        TextBoxM.Text = Mid(ris1, 1, indice)
        TextBoxN.Text = Mid(ris1, indice + 2)

    End Sub

    Private Sub Label8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label8.Click
        Dim apppath As String
        apppath = My.Application.Info.DirectoryPath
        ' Any failure in Process.Start, such as a missing file or no registered viewer, jumps to
        ' ErrorHandler instead of raising.
        On Error GoTo ErrorHandler
        Process.Start(apppath & "\Info_diagramma_orbite_x0.pdf")
        ' Stops a successful launch from falling through into the error message.
        Exit Sub
ErrorHandler:
        MsgBox("File non accessibile." & vbCrLf & vbCrLf & "Possibili cause:" & vbCrLf _
            & "    - Adobe Reader non installato" & vbCrLf _
            & "    - File non trovato", MsgBoxStyle.OkOnly)
    End Sub

    ''' <summary>
    ''' Together with MouseEnter, this gives the label a link-like hover colour change.
    ''' </summary>
    Private Sub Label8_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles Label8.MouseLeave
        Me.Label8.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label8_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles Label8.MouseEnter
        Me.Label8.ForeColor = Color.DodgerBlue
    End Sub

End Class
