''' <summary>
''' Declares a public class with no members, so its instances hold no state and offer only inherited
''' object behaviour.
''' </summary>
Public Class ImpOpMajorPendents
End Class
