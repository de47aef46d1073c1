''' <summary>
''' Keypad beside FrmDefFunz for functions that the parser has no name for. Each button writes the
''' function out with the names it accepts, e.g. sec as (1/COS( )), into FrmDefFunz.TextBoxInput.
''' </summary>
Public Class FrmAltreFunzioni

    ''' <summary>
    ''' Inserts (f( )) at FrmDefFunz's caret, enclosing the current selection, as FrmDefFunz's own
    ''' InserisciFunzione does. The outer parentheses keep the whole expression one operand.
    ''' </summary>
    Private Sub InserisciFunzione(ByVal f As String)
        With FrmDefFunz.TextBoxInput
            Dim testo As String = .Text
            Dim posiz As Integer = .SelectionStart + 1
            Dim lun As Integer = .SelectionLength

            ' With "axb", "x" selected and f = "1/COS", the result is "a(1/COS(x))b".
            testo = Mid(testo, 1, posiz - 1) & "(" & f & "(" & Mid(testo, posiz, lun) & "))" & Mid(testo, posiz + lun)
            .Text = testo

            If lun = 0 Then
                ' The caret goes between the inner parentheses.
                .SelectionStart = posiz + Len(f) + 1
            Else
                ' The caret goes after the closing parentheses.
                .SelectionStart = posiz + lun + Len(f) + 3
            End If
            .Focus()
        End With
    End Sub

    Private Sub Puls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles PulsSec.Click, PulsCosec.Click, PulsCotg.Click, PulsArcCotg.Click, PulsSech.Click, PulsCosech.Click, PulsCotgh.Click
        ' Each button holds in Tag the expression that it inserts.
        InserisciFunzione(sender.Tag)
    End Sub

End Class
