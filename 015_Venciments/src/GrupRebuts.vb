' Pairs a string key, clau, with a Collection, rebuts, created empty for each instance.
Option Strict Off
Option Explicit On

Public Class GrupRebuts
    Public clau As String
    Public rebuts As New Collection
End Class
