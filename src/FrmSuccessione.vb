''' <summary>
''' Reads the general term of a sequence written in n, checks it, and adds it as a SUCCESSIONE
''' object to FrmGrafico's object grid and list and to FrmCronologia's history. The term is stored
''' with x as the index. A copy with every parameter replaced by its column-1 value is evaluated
''' once, only to catch syntax errors. Any error shows a message, puts focus back on the input and
''' adds nothing. ImpostaValoriDefault loads a stored object back into the form.
''' </summary>
Public Class FrmSuccessione

    Private Sub PulsOk_Click(sender As Object, e As EventArgs) Handles PulsOk.Click
        Dim __a As String = TextBoxInput.Text

        ' The index is typed as n and stored as x, the variable of valuta(); a typed x could not
        ' be told apart from the index afterwards.
        If InStr(__a, "x") > 0 Then
            MsgBox("Utilizzare n al posto di x", MsgBoxStyle.Exclamation)
            TextBoxInput.Focus()
            Return
        End If
        __a = Da_minuscolo_a_maiuscolo(__a)
        ' Replace compares case-sensitively by default, so only lowercase n becomes x.
        __a = Replace(__a, "n", "x")
        __a = preprocessa(__a)

        ' __a keeps the parameter names and is the string saved in the grid.
        Dim __parziale As String = __a
        With FrmDefFunz.DataGridParametri
            For i As Integer = 0 To NumeroParametri - 1
                ' Parentheses keep a negative value's sign bound, e.g. a = -2 turns "a*x" into
                ' "(-2)*x".
                __parziale = Replace(__parziale, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString() & ")")
            Next
        End With

        ' An empty result counts as a preprocessor failure, whose cause is read from
        ' Errore_Preprocessore; valuta at x = 1 only tests the syntax.
        If __parziale <> "" Then
            valuta(__parziale, "1")
            If Errore_Parser = 1 Then
                MsgBox("Errore di sintassi (parser)" & vbCrLf & vbCrLf &
                "Esempi di errori frequenti:" & vbCrLf &
                "● E^n^2 genera un errore, digitare invece E^(n^2)" & vbCrLf &
                "● COS(n)^2 genera un errore, digitare a seconda dei casi (COSn)^2 oppure COS(n^2)",
                MsgBoxStyle.Exclamation)
                TextBoxInput.Focus()
                Return
            End If
        Else
            Select Case Errore_Preprocessore
                Case 1
                    MsgBox("Inserire il termine n-esimo, ad es. 1/n", MsgBoxStyle.Exclamation)
                Case 2
                    MsgBox("Simboli non consentiti o parametro non dichiarato" & vbCrLf & vbCrLf &
                    "Errore frequente:" & vbCrLf &
                    "le funzioni devono essere digitate in caratteri tutti minuscoli o tutti" & vbCrLf &
                    "maiuscoli, as es. logn oppure LOGn; i parametri e la n in caratteri" & vbCrLf &
                    "minuscoli", MsgBoxStyle.Exclamation)
                Case 3
                    MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
                Case 4
                    MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
                Case Else
                    MsgBox("Errore non previsto", MsgBoxStyle.Exclamation)
            End Select
            TextBoxInput.Focus()
            Return
        End If

        Dim testo As String = "SUCCESSIONE a(n)=" & Replace(__a, "x", "n")
        If CheckBoxSoloPunti.Checked Then testo &= "; SOLO PUNTI"

        With FrmGrafico
            ' Column 8 = "1" draws the points only; column 11 holds the term in x.
            .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 1, 0, "SUCCESSIONE", IIf(CheckBoxSoloPunti.Checked, "1", "0"), 0, 0, __a)
            .ListBoxOggetti.Items.Add(testo)
            ' cont_grafici counts the objects already listed, so before the increment it is the
            ' index of the new item.
            .ListBoxOggetti.SelectedIndex = cont_grafici
        End With
        cont_grafici += 1
        Call ControllaPuntoForzato()

        FrmCronologia.ListBoxCronologia.Items.Add(testo)
        FrmCronologia.num_oggetti += 1
        ' Selects the history entry just added.
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

        FrmGrafico.Focus()
    End Sub

    Private Sub PulsNuovoParametro_Click(sender As Object, e As EventArgs) Handles PulsNuovoParametro.Click
        DialogNuovoParametro.ShowDialog()
    End Sub

    Public Sub ImpostaValoriDefault(ByVal i As Integer)
        With FrmGrafico
            ' Undoes the x storage so the term shows in n again.
            TextBoxInput.Text = Replace(.DataGridOggetti.Item(11, i).Value, "x", "n")
            CheckBoxSoloPunti.Checked = (.DataGridOggetti.Item(8, i).Value = "1")
        End With
    End Sub

End Class
