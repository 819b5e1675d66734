' Removes one depreciation's data for one month in the current company and fiscal year.
' eliminaApunt deletes that month's rows from major, and eliminaMarca zeroes the month's column in
' marcaamortitzacions. Each returns False on bad input or any database exception, and True
' otherwise.
Imports ClasseGeneral.Main
Imports System.Text.RegularExpressions

Imports GlobalVars.GV
Imports AjudaRef
Imports ClassesBd.Utils
Imports Fitxers.FitxersRef
Imports Infragistics.Win.UltraWinGrid
Imports Log.Registre

Partial Public Class Amortitzacions
    Inherits System.Windows.Forms.Form

    Private Function eliminaApunt(ByVal numAmortitzacio As String, ByVal mes As Int32) As Boolean

        ' Only an optionally negative integer passes, because the value is spliced unquoted into
        ' the SQL.
        If numAmortitzacio Is Nothing OrElse Not Regex.IsMatch(numAmortitzacio, "^-?\d+$") Then Return False

        Dim sequ As String
        sequ = "delete from major where idempresa = " & GVIdEmpresa &
               " and nomexercici = '" & EscapaText(GVNomExercici) &
               "' and numAmortitzacio = " & numAmortitzacio &
               " and substring(dates, 4, 2) = '" & Format(mes, "00") & "'"

        Try
            con.ExecutaInsert(sequ)
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function
    Private Function eliminaMarca(ByVal numAmortitzacio As String, ByVal nomMes As String) As Boolean

        ' nomMes becomes a column name, so only word characters are accepted.
        If nomMes Is Nothing OrElse Not Regex.IsMatch(nomMes, "^\w+$") Then Return False
        If numAmortitzacio Is Nothing OrElse Not Regex.IsMatch(numAmortitzacio, "^-?\d+$") Then Return False

        Dim sequ As String
        sequ = "update marcaamortitzacions set " & nomMes & " = 0 where idempresa = " & GVIdEmpresa &
               " and nomExercici = '" & EscapaText(GVNomExercici) &
               "' and NumAmortitzacio = " & numAmortitzacio

        Try
            con.ExecutaInsert(sequ)
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

    Private Shared Function EscapaText(ByVal text As String) As String
        If text Is Nothing Then Return text
        ' Backslashes and single quotes are doubled so the value stays inside its quoted literal;
        ' Nothing comes back unchanged.
        Return text.Replace("\", "\\").Replace("'", "''")
    End Function

End Class
