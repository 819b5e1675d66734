''' <summary>
''' Defines an empty public class with no fields or methods, which gives it no behaviour of its own.
''' </summary>
Public Class ImpOpPredefiPendents
End Class
