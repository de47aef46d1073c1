''' <summary>
''' Reads a point x0 from the user, rejects any expression that uses x, and checks it through
''' preprocessa and valuta. It then sets FrmTabella up to tabulate a narrow interval around that
''' point. The bounds are built as text with comma decimals: x0-0,01 to x0+0,01 with step 0,001.
''' </summary>
Public Class FrmPuntoX0
    '
    'OK x0
    '
    Private Sub PulsOk_Click(sender As Object, e As EventArgs) Handles PulsOk.Click
        Dim s As String
        s = Me.TextBoxX0.Text
        If InStr(s, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            Me.TextBoxX0.Focus()
            Exit Sub
        End If
        s = preprocessa(s)
        If s = "" Then
            Msg1Preprocessore()
            Me.TextBoxX0.Focus()
            Exit Sub
        End If
        ' Only Errore_Parser is checked after this call to decide whether to go on.
        s = valuta(s, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            Me.TextBoxX0.Focus()
            Exit Sub
        End If
        '
        FrmTabella.ComboBox1.SelectedIndex = 3
        ' A bare "0" is cleared so the bounds become "-0,01" and "+0,01" rather than "0-0,01" and
        ' "0+0,01".
        If Me.TextBoxX0.Text = "0" Then
            Me.TextBoxX0.Text = ""
        End If
        FrmTabella.TextBoxMin.Text = Me.TextBoxX0.Text + "-0,01"
        FrmTabella.TextBoxMax.Text = Me.TextBoxX0.Text + "+0,01"
        FrmTabella.TextBoxPasso.Text = "0,001"
        Me.Close()
        FrmTabella.Focus()

    End Sub
    '
    Private Sub Msg1Preprocessore()
        ' There is no Case Else, so any other error code shows no message.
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
    '
    'ANNULLA
    '
    Private Sub PulsAnnulla_Click(sender As Object, e As EventArgs) Handles PulsAnnulla.Click
        Me.Close()
        FrmTabella.Focus()
    End Sub
End Class
