' The class holds the form's Windows Forms designer fields, which the DesignerGenerated attribute
' tells the designer to manage. These are the context-menu items, toolbar drop-down items,
' separators and buttons, plus a few private fields and constants for the form's own state. Each
' control field is declared WithEvents, so any method in this class that declares Handles on one
' of them is wired to that control's events.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmGrafico
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents rewires Handles-bound handlers whenever a field is reassigned: it detaches them
    ''' from the old control and attaches them to the new one. While a field is Nothing, its
    ''' handlers receive nothing.
    ''' </summary>
    Friend WithEvents ApriFinestraOggettoContextMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Separators are ToolStripItems, so they can raise events like other items, but only the menu
    ''' items and buttons here carry captions for user commands.
    ''' </summary>
    Friend WithEvents ToolStripSeparator37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EliminaContextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Nuovo1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChiudiFinestreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PulsChiudiFinestre As System.Windows.Forms.Button
    Friend WithEvents SpessoreContextMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Each of the six items numbered 1 to 6 is its own field, not an array. A handler that serves
    ''' them all must list each one in its Handles clause or in an AddHandler call.
    ''' </summary>
    Friend WithEvents Spessore1MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Spessore2MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Spessore3MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Spessore4MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Spessore5MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Spessore6MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TratteggioContextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PuntoxyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PuntoIntersezioneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IntersezCirconfToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator39 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator40 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PuntoDiMinimoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PuntoDiMassimoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurvaIntegrale1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurvaIntegrale2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurvaIntegrale3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabellaCurvaIntegrale1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurvaIntegrale4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabellaCurvaIntegrale2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurvaIntegrale0ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RenderingContextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabulaDerivataSecondaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' These buttons share the form with the menu items. A handler can name a button and a menu
    ''' item together in one Handles clause, since both expose Click.
    ''' </summary>
    Friend WithEvents PulsTabula As System.Windows.Forms.Button
    Friend WithEvents PulsIntegrale As System.Windows.Forms.Button
    ''' <summary>
    ''' A ToolStripDropDownButton opens a drop-down list of its items. The menu items below only
    ''' appear there once they are added to its DropDownItems collection.
    ''' </summary>
    Friend WithEvents ToolStripDropDownButton4 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents IntegraleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IntegraleDoppioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SuDominioNormaleRispettoAXToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SuDominioNormaleRispettoAYToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IntegraleCurvilineoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' The Friend fields from here on can be reached by code anywhere in the same assembly, not
    ''' just by this form.
    ''' </summary>
    Friend WithEvents DistanzaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AngoloToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModuloToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Operatore0ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Operatore3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GradienteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemSistemaLin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemZeri As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SistemaLinToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' These items are declared like the other commands. Their Click events reach this class only
    ''' through Handles or AddHandler.
    ''' </summary>
    Friend WithEvents HelpIntegraliDoppiParam As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Help5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpGradiente As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpDivergenza As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpRotore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpTrasformazioni As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpEulero As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Size is a value type, so this field reads as zero width and height until it is assigned, and
    ''' every copy of it is independent.
    ''' </summary>
    Private FormSizeAttuale As Size

    ''' <summary>
    ''' A Private Const is fixed at compile time. Any change to the value of 8 takes effect only
    ''' after rebuilding.
    ''' </summary>
    Private Const NumFileRecenti As Integer = 8

    ''' <summary>
    ''' A Public Const is copied into every assembly that references it at compile time. Those
    ''' assemblies keep the old value until they are rebuilt.
    ''' </summary>
    Public Const versione As String = "9"
    ''' <summary>
    ''' This public String field starts as Nothing until assigned. It holds text, not a Date, so any
    ''' parsing is left to the code that reads it.
    ''' </summary>
    Public DataUltimoAvvio As String
    ''' <summary>
    ''' Point is a value type, so this field starts at (0, 0) until it is assigned.
    ''' </summary>
    Private PuntoInizio As Point

End Class
