Imports NUnit.Framework

<TestFixture>
Public Class EncriptaTests
    <Test>
    Public Sub ClauBDD_RoundTrip()
        Dim e As New GlobalVars.encripta
        ' The ciphertext must differ from the plain text, and decrypting it must give the original
        ' back exactly.
        Dim xifrat As String = e.encriptaClauBDD("contrasenya secreta")
        Assert.AreNotEqual("contrasenya secreta", xifrat)
        Assert.AreEqual("contrasenya secreta", e.desencriptaClauBDD(xifrat))
    End Sub
End Class
