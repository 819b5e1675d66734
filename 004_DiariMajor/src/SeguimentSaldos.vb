''' <summary>
''' Balance follow-up window. Calculadora writes its result into the control active here.
''' </summary>
Public Class SeguimentSaldos
    Inherits System.Windows.Forms.Form

End Class
