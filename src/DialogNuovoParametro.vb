''' <summary>
''' Dialog that defines a new named parameter. OK checks the fields in order and stops at the first
''' failure, focusing the field at fault. A valid parameter gets a new row in
''' FrmDefFunz.DataGridParametri, raises MotoreGrafico.NumeroParametri by one and opens the first
''' free of four slider forms. Cronologia keeps the texts last confirmed for each name, and
''' TextChanged uses them to refill the fields when that name is typed again.
''' </summary>
Public Class DialogNuovoParametro
    ''' <summary>
    ''' Texts of minimum, maximum and number of intervals last given to each parameter name.
    ''' </summary>
    Private Cronologia As New Dictionary(Of String, String())

    Public Sub CronologiaParametri(nome As String, minimo As String, massimo As String, intervalli As String)
        ' Overwrites any earlier entry for the same name, so only the latest texts are kept.
        Cronologia(nome) = {minimo, massimo, intervalli}
    End Sub

    Private Sub DialogNuovoParametro_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Setting the name raises TextChanged, which refills the three fields with defaults or
        ' with remembered texts.
        TextBoxNomeParametro.Text = ""
        ' FrmIntorno asks for ε (1) or δ (2) when its radius uses one of them.
        If My.Application.OpenForms("FrmIntorno") IsNot Nothing Then
            If FrmIntorno.CarattereSpeciale = 1 Then TextBoxNomeParametro.Text = "ε"
            If FrmIntorno.CarattereSpeciale = 2 Then TextBoxNomeParametro.Text = "δ"
            ' Cleared so that a later opening of the dialog does not preset the same letter again.
            FrmIntorno.CarattereSpeciale = 0
        End If
        TextBoxNomeParametro.Focus()
    End Sub

    Private Sub TextBoxNomeParametro_TextChanged(sender As Object, e As EventArgs) Handles TextBoxNomeParametro.TextChanged
        ' Defaults for a name with no history. Typing a new name "a" gives -4, 4, 40, while a name
        ' confirmed before gets back its stored texts.
        Dim valori As String() = {"-4", "4", "40"}
        If Cronologia.ContainsKey(TextBoxNomeParametro.Text) Then valori = Cronologia(TextBoxNomeParametro.Text)
        TextBoxMinimo.Text = valori(0)
        TextBoxMassimo.Text = valori(1)
        TextBoxNumIntervalli.Text = valori(2)
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim nome As String = TextBoxNomeParametro.Text
        If nome = "" Then MsgBox("Immettere il nome del parametro", MsgBoxStyle.Exclamation) : TextBoxNomeParametro.Focus() : Exit Sub
        ' One lowercase letter other than x (the variable), or ε, δ.
        If Not nome Like "[a-wyzεδ]" Then MsgBox("Il nome del parametro deve essere una lettera minuscola diversa da x", MsgBoxStyle.Exclamation) : TextBoxNomeParametro.Focus() : Exit Sub
        ' A non-negative index means the name is already in the parameter list.
        If DialogModificaParametro.LeggeIndiceParametro(nome) >= 0 Then MsgBox("Il parametro " & nome & " è già definito", MsgBoxStyle.Exclamation) : TextBoxNomeParametro.Focus() : Exit Sub

        ' Prima slider bar libera
        Dim slider As FrmSliderBar = Nothing
        For Each f As FrmSliderBar In {FrmSliderBar1, FrmSliderBar2, FrmSliderBar3, FrmSliderBar4}
            If f.Tag = "" Then slider = f : Exit For
        Next
        If slider Is Nothing Then MsgBox("Sono già definiti 4 parametri, per proseguire chiudere una slider bar", vbInformation) : Exit Sub

        ' Preprocessa e valuta MINIMO
        Dim S As String = TextBoxMinimo.Text
        ' Any x is rejected before preprocessing, because x is the function's variable.
        If InStr(S, "x") > 0 Then MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation) : TextBoxMinimo.Focus() : Exit Sub
        S = Parser.preprocessa(S)
        If S = "" Then MsgPreprocessore() : TextBoxMinimo.Focus() : Exit Sub
        ' S now holds the evaluated number as text, and this text is what the grid stores.
        S = Parser.valuta(S, "1")
        If Parser.Errore_Parser > 0 Then MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation) : TextBoxMinimo.Focus() : Exit Sub

        ' Preprocessa e valuta MASSIMO
        Dim S1 As String = TextBoxMassimo.Text
        If InStr(S1, "x") > 0 Then MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation) : TextBoxMassimo.Focus() : Exit Sub
        S1 = Parser.preprocessa(S1)
        If S1 = "" Then MsgPreprocessore() : TextBoxMassimo.Focus() : Exit Sub
        S1 = Parser.valuta(S1, "1")
        If Parser.Errore_Parser > 0 Then MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation) : TextBoxMassimo.Focus() : Exit Sub

        ' Equal values are rejected too, so min 2 with max 2 fails.
        If Not (CDbl(S) < CDbl(S1)) Then MsgBox("Deve essere minimo < massimo", MsgBoxStyle.Exclamation) : TextBoxMinimo.Focus() : Exit Sub

        ' No message is shown here, only focus.
        If Not utilità.ValidaNumeroInteroPositivo(TextBoxNumIntervalli.Text) Then TextBoxNumIntervalli.Focus() : Exit Sub

        ' Nuova riga della griglia parametri: il valore corrente parte dal minimo
        FrmDefFunz.DataGridParametri.Rows.Add(nome, S, S1, TextBoxNumIntervalli.Text, S, Parser.preprocessa(TextBoxMinimo.Text), Parser.preprocessa(TextBoxMassimo.Text))
        ' Other forms loop over the first NumeroParametri grid rows, so this count must rise
        ' together with the new row.
        MotoreGrafico.NumeroParametri += 1

        ' Stores the raw texts, not the evaluated ones, so typing the name again shows "2*3"
        ' rather than 6.
        CronologiaParametri(nome, TextBoxMinimo.Text, TextBoxMassimo.Text, TextBoxNumIntervalli.Text)

        ' The slider reads min, max and n from the new row when it loads.
        slider.Text = "Parametro: " & nome
        slider.Tag = nome
        slider.Show()

        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only codes 1 to 4 give a message, and any other value shows nothing.
    ''' </summary>
    Private Sub MsgPreprocessore()
        Select Case Parser.Errore_Preprocessore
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
End Class
