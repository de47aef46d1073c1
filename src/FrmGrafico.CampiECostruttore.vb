' Declares the form's fields with their starting values, a constructor that builds the designer
' controls, and a Dispose override that frees the designer's component container before the base
' form's own cleanup runs.
Partial Public Class FrmGrafico
    Inherits System.Windows.Forms.Form

    Dim NomeFileFDX As String = ""
    Dim PrimaVolta As Boolean = True
    ''' <summary>
    ''' VB array bounds give the upper index, so this holds nine paths, indices 0 through 8.
    ''' </summary>
    Dim PercorsoFileRecenti(8) As String
    Public FileFDXSalvato As Boolean = True
    Public CartellaMiniature As String = ""
    Public NumeroProgressivoMiniature As Integer = 0
    Public DurataPausa As Integer = 1
    Public InterrompeElaborazione As Boolean = False
    Public ElaborazioneLunga As Boolean = False
    Public Trascinato As Boolean = False
    ''' <summary>
    ''' Declared without a type, so it holds a boxed False as an Object rather than a Boolean.
    ''' </summary>
    Public DilatazioneGraduale = False
    ''' <summary>
    ''' Set once, at construction, to the folder containing the running executable.
    ''' </summary>
    Public AppPath As String = My.Application.Info.DirectoryPath
    Dim AltScorrimento As Boolean = False
    Dim TrascinatoDestro As Boolean = False
    Dim Rettangolo As New Rectangle(New Point(0, 0), New Size(0, 0))
    Dim Ridimensionato As Boolean = False
    Dim VecchioIndice As Integer = -1
    Dim NomeForm As New List(Of String)

    'Richiesto da Progettazione Windows Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is still disposed if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
