Partial Public Class FrmGrafico
    Inherits System.Windows.Forms.Form

#Region "Dichiarazioni Variabili"

    'PuntoEspressoCome
    'Curve Integrali
    'Tabula
    'Integra

#End Region

End Class
