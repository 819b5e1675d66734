''' <summary>
''' Declares an empty public class with no fields or methods, so its instances carry no state.
''' </summary>
Public Class waitProcess
End Class
