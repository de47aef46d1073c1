''' <summary>
''' Slider of one parameter: Tag is the parameter's name ("" while the slot is free), and the
''' position k of TrackBar1 (0 to n) gives the current value min + k*(max-min)/n.
''' </summary>
Public Class FrmSliderBar
    Public min As Double
    Public max As Double
    Public n As Integer

    Public Sub New()
        InitializeComponent()
        Name = Me.GetType.Name
    End Sub

    ''' <summary>
    ''' Reads min, max and n from the parameter's row and puts the slider at the minimum.
    ''' </summary>
    Private Sub Inizializza()
        Dim i As Integer = DialogModificaParametro.LeggeIndiceParametro(CStr(Tag))
        If i < 0 Then Exit Sub
        With FrmDefFunz.DataGridParametri
            min = .Item(1, i).Value
            max = .Item(2, i).Value
            n = .Item(3, i).Value
        End With
        TrackBar1.Value = 0
        TrackBar1.Maximum = n
        If n > 40 Then
            TrackBar1.TickFrequency = n / 20
        Else
            TrackBar1.TickFrequency = 1
        End If
        Label1.Text = Tag & "= " & formato(min)
    End Sub

    Private Sub FrmSliderBar_Load(sender As Object, e As EventArgs) Handles Me.Load
        Inizializza()
    End Sub

    Private Sub TrackBar1_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar1.ValueChanged
        Dim i As Integer = DialogModificaParametro.LeggeIndiceParametro(CStr(Tag))
        ' Callers set the position before the first Show, while n is still 0.
        If i < 0 Or n <= 0 Then Exit Sub
        Dim v As Double = min + TrackBar1.Value * (max - min) / n
        If TrackBar1.Value = n Then v = max
        ' Plain digits only: the value is pasted into the formulas.
        FrmDefFunz.DataGridParametri.Item(4, i).Value = Format(v, "0.##############")
        Label1.Text = Tag & "= " & formato(v)
        ' With "Traccia" the previous drawing is kept.
        If RadioButton1.Checked Then MotoreGrafico.cancella()
        MotoreGrafico.TracciaTutto()
    End Sub

    Private Sub PulsModifica_Click(sender As Object, e As EventArgs) Handles PulsModifica.Click
        Dim i As Integer = DialogModificaParametro.LeggeIndiceParametro(CStr(Tag))
        If i < 0 Then Exit Sub
        With DialogModificaParametro
            .IndiceParametro = i
            .TextBoxNomeParametro.Text = Tag
            .TextBoxMinimo.Text = FrmDefFunz.DataGridParametri.Item(5, i).Value
            .TextBoxMassimo.Text = FrmDefFunz.DataGridParametri.Item(6, i).Value
            .TextBoxNumIntervalli.Text = FrmDefFunz.DataGridParametri.Item(3, i).Value
            If .ShowDialog() = DialogResult.OK Then Inizializza()
        End With
    End Sub

    ''' <summary>
    ''' Closing removes the parameter, so the slot is free again.
    ''' </summary>
    Private Sub FrmSliderBar_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Dim i As Integer = DialogModificaParametro.LeggeIndiceParametro(CStr(Tag))
        If i < 0 Then Exit Sub
        FrmDefFunz.DataGridParametri.Rows.RemoveAt(i)
        MotoreGrafico.NumeroParametri -= 1
        MotoreGrafico.cancella()
        MotoreGrafico.TracciaTutto()
    End Sub
End Class

Public Class FrmSliderBar1
    Inherits FrmSliderBar
End Class

Public Class FrmSliderBar2
    Inherits FrmSliderBar
End Class

Public Class FrmSliderBar3
    Inherits FrmSliderBar
End Class

Public Class FrmSliderBar4
    Inherits FrmSliderBar
End Class
