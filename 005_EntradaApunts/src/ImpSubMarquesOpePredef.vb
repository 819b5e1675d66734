''' <summary>
''' Declares a memberless public class whose instances carry no data and add nothing to what every
''' object inherits.
''' </summary>
Public Class ImpSubMarquesOpePredef
End Class
