''' <summary>
''' Reads a centre point from two text boxes, checks each entry with the shared preprocessor and
''' parser, then sets the plotting window to a square of half-width taken from ComboBox_d around
''' that point and redraws. The window bounds, tick counts, zoomX/zoomY and MotoreGrafico.zoom_d are
''' shared variables. The ok flag is cleared on load and set only after a successful OK, so changing
''' the combo box redraws only once a centre has been accepted.
''' </summary>
Public Class FrmZoomCentrato
    ''' <summary>
    ''' Gates ComboBox_d_SelectedIndexChanged until a valid centre exists.
    ''' </summary>
    Dim ok As Boolean

    Private Sub PulsOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOK.Click
        Dim zoom_d As Double
        Dim esprStr As String

        esprStr = TextBoxX.Text
        If InStr(esprStr, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBoxX.Focus()
            Return
        Else
            ' An empty result means the preprocessor failed, and Errore_Preprocessore holds the
            ' reason.
            esprStr = Preprocessa(esprStr)
            If esprStr = "" Then
                MsgPreprocessore()
                TextBoxX.Focus()
                Return
            Else
                esprStr = Valuta(esprStr, "1")
                ' Any positive Errore_Parser means evaluation failed, so the string is not
                ' converted.
                If Errore_Parser > 0 Then
                    MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
                    TextBoxX.Focus()
                    Return
                Else
                    zoomX = CType(esprStr, Double)
                End If
            End If
        End If

        esprStr = TextBoxY.Text
        If InStr(esprStr, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBoxY.Focus()
            Return
        Else
            esprStr = Preprocessa(esprStr)
            If esprStr = "" Then
                MsgPreprocessore()
                TextBoxY.Focus()
                Return
            Else
                esprStr = Valuta(esprStr, "1")
                If Errore_Parser > 0 Then
                    MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
                    TextBoxY.Focus()
                    Return
                Else
                    zoomY = CType(esprStr, Double)
                End If
            End If
        End If

        zoom_d = CType(ComboBox_d.SelectedItem, Double)
        ' Stores the combo index, not the half-width value.
        MotoreGrafico.zoom_d = ComboBox_d.SelectedIndex

        ' Reached only when both coordinates parsed.
        ok = True 'sentinella


        ' For example, centre 2 with half-width 0.5 gives x1 = 1.5 and x2 = 2.5.
        x1 = zoomX - zoom_d : 	x2 = zoomX + zoom_d
        y1 = zoomY - zoom_d : 	y2 = zoomY + zoom_d

        'numero delle suddivisioni sugli assi coordinati
        NumGradX = 10   'divisioni asse delle x
        NumGradY = 10   'divisioni asse delle y

        ' Clears the plot before redrawing it with the new bounds.
        cancella()
        TracciaTutto()
    End Sub

    Private Sub ComboBox_d_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_d.SelectedIndexChanged
        Dim zoom_d As Double

        ' Before the first accepted OK, changing the combo box does nothing.
        If ok Then
            zoom_d = CType(ComboBox_d.SelectedItem, Double)
            MotoreGrafico.zoom_d = ComboBox_d.SelectedIndex

            x1 = zoomX - zoom_d : 	x2 = zoomX + zoom_d
            y1 = zoomY - zoom_d : 	y2 = zoomY + zoom_d

            NumGradX = 10   'divisioni asse delle x
            NumGradY = 10   'divisioni asse delle y

            cancella()
            TracciaTutto()
        End If
    End Sub

    Private Sub MsgPreprocessore()
        ' Codes other than 1 to 4 show no message.
        Select Case Errore_Preprocessore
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

    Private Sub FrmZoomCentrato_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ok = False
    End Sub

End Class
