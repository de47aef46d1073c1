''' <summary>
''' Composes the user's function with itself n times and writes the resulting expression into
''' FrmDefFunz.TextBoxInput. The expression is first run through preprocessa. A copy with the
''' declared parameters replaced by their values goes to PassaTestSintassi. Only if that check
''' passes does the composition loop run on the preprocessed text. Failures show a message keyed on
''' Errore_Preprocessore or the parser result, and return focus to TextBoxF.
''' </summary>
Public Class FrmFunzIterata

    Private Sub PulsOk_Click(sender As Object, e As EventArgs) Handles PulsOk.Click
        '
        Dim n As Integer = CInt(ComboBox1.Text)
        '
        Dim f As String = TextBoxF.Text
        f = preprocessa(f)
        '
        Dim s As String
        ' Parameter names from column 0 of the grid are swapped for their bracketed values from
        ' column 1 only in s, so the syntax check sees numbers while f keeps the parameter names.
        s = f '----> serve solo per test Parser
        With FrmDefFunz.DataGridParametri
            For i As Integer = 0 To NumeroParametri - 1
                s = Replace(s, CStr(.Item(0, i).Value), "(" & .Item(1, i).Value.ToString & ")")
            Next
        End With
        ' preprocessa returns an empty string on failure, and Errore_Preprocessore holds the
        ' reason code.
        If s <> "" Then
            If Not PassaTestSintassi(s) Then
                MsgBox("Errore di sintassi (parser)" & vbCrLf & vbCrLf & _
                      "Errore frequente:" & vbCrLf & _
                      "f(x)^x^2 genera un errore, digitare, a seconda dei casi, f(x)^(x^2) o (f(x)^x)^2" & vbCrLf, MsgBoxStyle.Exclamation)
                TextBoxF.Focus()
                Exit Sub
            End If
        Else
            Select Case Errore_Preprocessore
                Case 1
                    MsgBox("Definire una funzione, ad es. 4x(x-1)", MsgBoxStyle.Exclamation)
                Case 2
                    MsgBox("Simboli non consentiti o parametro non dichiarato" & vbCrLf & vbCrLf & _
                      "Errore frequente:" & vbCrLf & _
                      "le funzioni devono essere digitate in caratteri tutti minuscoli o tutti maiuscoli, as es. cosx oppure COSx; i parametri e la x in caratteri minuscoli, come ad es. in kcosx o kCOSx (avendo dichiarato il parametro k)", MsgBoxStyle.Exclamation)
                Case 3
                    MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
                Case 4
                    MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
                Case Else
                    MsgBox("Errore non previsto", MsgBoxStyle.Exclamation)
            End Select
            TextBoxF.Focus()
            Exit Sub
        End If
        '
        Dim p, q As String
        q = f
        p = "(" & f & ")"
        ' Each round puts p, which is f in brackets, into every x of q, so n = 1 leaves f
        ' unchanged. For f = "x^2" and n = 3, q goes from "(x^2)^2" to "((x^2)^2)^2".
        For i As Integer = 1 To n - 1
            While InStr(q, "x") > 0
                q = Replace(q, "x", "@")
            End While
            ' The "@" placeholder stops the x inside the inserted copies of p from being replaced
            ' again in the same round.
            While InStr(q, "@") > 0
                q = Replace(q, "@", p)
            End While
        Next
        FrmDefFunz.TextBoxInput.Text = q
        FrmDefFunz.TextBoxInput.Focus()
        Me.Close()
    End Sub

    Private Sub PulsAnnulla_Click(sender As Object, e As EventArgs) Handles PulsAnnulla.Click
        Me.Close()
        FrmDefFunz.TextBoxInput.Focus()
    End Sub

End Class
