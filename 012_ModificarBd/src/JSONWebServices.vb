' Converts DataTable rows to JSON text and posts them to a remote web service, whose base address
' comes from program settings, then reads back a reply with success, msg and data fields.
' registres2ServeiWeb drives the flow: it optionally sends delete statements, then builds one
' request per row with getJSONString and posts it through executarServeiWebP. executarServeiWebP
' turns a failure reply into an exception. registres2ServeiWeb catches it and records the message
' in the errors collection, so one failing row does not stop the rest. Every request body from
' registres2ServeiWeb starts with the text in connectionString, spliced in as the first members of
' the JSON object.
Imports System.IO
Imports System.Net
Imports System.Runtime.Serialization.Json

Class JSONWebServices
    Public Const SERVER As String = "www.obvevo.example"
    ' The NRT register's address is a setting of the program (My.Settings.ServeiWebNRT).
    Public Shared ReadOnly WEBSERVICES As String = My.Settings.ServeiWebNRT
    Private _connectionString As String
    Public ReadOnly Property connectionString As String
        Get
            Return _connectionString
        End Get
    End Property

    Public Sub New()
        updateConnectionString()
    End Sub
    Public Sub updateConnectionString()

    End Sub

    ''' <summary>
    ''' Builds one flat JSON object by hand, with one member per column in column order, and picks
    ''' the value format from the column's .NET type name. Example: Id (Int32)=5, Nom (String)=a"b
    ''' and Actiu (Boolean)=True give {"Id":5,"Nom":"a\"b","Actiu":1}.
    ''' </summary>
    Private Function getJSONString(ByRef registre As DataRow) As String

        Dim JSON As String
        Dim column As DataColumn

        JSON = "{"
        For n = 0 To registre.Table.Columns.Count - 1
            If n > 0 Then
                JSON = JSON & ","
            End If
            column = registre.Table.Columns(n)

            JSON = JSON & """" & column.ColumnName & """:"

            Dim valor As Object = registre(column.ColumnName)

            Dim dataType As String = column.DataType.Name

            ' converteix a text si es necessari
            Select Case dataType
                Case "String"
                ' Backslashes are escaped first so the backslashes added by the later replacements
                ' are not doubled. A DBNull string value becomes "" because DBNull.ToString
                ' returns an empty string.
                JSON = JSON & """" & valor.ToString.Replace("\", "\\").Replace("/", "\/").Replace(Chr(13), "\r").Replace(Chr(10), "\n").Replace(Chr(9), "\t").Replace("""", "\""") & """"
            Case "DateTime"
                If IsDBNull(valor) Then
                    JSON = JSON & "null"
                Else
                    ' Dates go out as text in a fixed pattern rather than as a JSON date type, and
                    ' null dates go out as JSON null.
                    JSON = JSON & """" & CDate(valor).ToString("yyyy-MM-dd HH:mm:ss") & """"
                End If
            Case "Boolean"
                ' Booleans are sent as 1 or 0, and null counts as 0.
                JSON = JSON & IIf(Not IsDBNull(valor) AndAlso CBool(valor), "1", "0")
            Case Else
                    ' Assumeix que és numèric
                    If IsDBNull(valor) Then
                        ' Null numbers are sent as 0, so the receiver cannot tell null from zero.
                        valor = 0
                    End If
                ' Invariant culture keeps a dot as the decimal separator, so 3.5 is written as 3.5
                ' even under a culture that would write 3,5.
                JSON = JSON & Convert.ToString(valor, System.Globalization.CultureInfo.InvariantCulture)
            End Select
        Next
        JSON = JSON & "}"
        Return JSON
    End Function

    ''' <summary>
    ''' Posts json as UTF-8 to the settings address with nom appended, then deserializes the reply
    ''' as tipusResposta, which must be JSONResponse or derive from it for the cast to succeed.
    ''' Unlike executarServeiWebP, it leaves success unchecked, so a failure reply is simply
    ''' returned.
    ''' </summary>
    Public Function executarServeiWeb(nom As String, json As String, tipusResposta As Type) As JSONResponse
        Console.WriteLine("executarServeiWeb")
        Dim byteData As Byte() = System.Text.Encoding.UTF8.GetBytes(json)
        Dim request As HttpWebRequest, resposta As WebResponse, JSONresposta As Stream, dataStream As Stream

        ' Create a new request to the mentioned URL.    
        request = CType(WebRequest.Create(WEBSERVICES & nom), HttpWebRequest)

        ' Get a request stream and write the POST data into it.    
        request.Method = "POST"
        ' ContentLength is the UTF-8 byte count, not json.Length, and the two differ for non-ASCII
        ' text.
        request.ContentLength = byteData.Length
        request.ContentType = "application/json"
        dataStream = request.GetRequestStream()
        dataStream.Write(byteData, 0, byteData.Length)
        dataStream.Close()

        ' Get the response.    
        resposta = request.GetResponse()
        ' Get the stream with the JSON response data.    
        JSONresposta = resposta.GetResponseStream()
        Dim JSONSerializer As DataContractJsonSerializer = New DataContractJsonSerializer(tipusResposta)
        ' Deserialize the data from the response stream, into the class instance, and return it.    
        executarServeiWeb = CType(JSONSerializer.ReadObject(JSONresposta), JSONResponse)
        Console.WriteLine(executarServeiWeb)

    End Function
    ''' <summary>
    ''' Sends the same POST as executarServeiWeb, but the Finally block closes the response even if
    ''' deserialization throws.
    ''' </summary>
    Public Function executarServeiWebP(nom As String, json As String, tipusResposta As Type) As JSONResponse
        Dim byteData As Byte() = System.Text.Encoding.UTF8.GetBytes(json)
        Dim request As HttpWebRequest, resposta As WebResponse, JSONresposta As Stream, dataStream As Stream

        ' Create a new request to the mentioned URL.    
        request = CType(WebRequest.Create(WEBSERVICES & nom), HttpWebRequest)

        ' Get a request stream and write the POST data into it.    
        request.Method = "POST"
        request.ContentLength = byteData.Length
        request.ContentType = "application/json"
        dataStream = request.GetRequestStream()
        dataStream.Write(byteData, 0, byteData.Length)
        dataStream.Close()

        ' Get the response.    
        resposta = request.GetResponse()
        Console.WriteLine(resposta)
        ' Get the stream with the JSON response data.    
        JSONresposta = resposta.GetResponseStream()
        Console.WriteLine(JSONresposta)
        Dim JSONSerializer As DataContractJsonSerializer = New DataContractJsonSerializer(tipusResposta)
        ' Deserialize the data from the response stream, into the class instance, and return it.    
        Try
            executarServeiWebP = CType(JSONSerializer.ReadObject(JSONresposta), JSONResponse)
        Finally
            resposta.Close()
        End Try
        ' Throws only when success is false and msg is non-empty. In VB a null msg compares equal
        ' to "", so a false reply without a message returns normally.
        If (executarServeiWebP.success = False And Not executarServeiWebP.msg = "") Then
            Throw New Exception(executarServeiWebP.msg)
        End If
    End Function
    ''' <summary>
    ''' Errors are added to errors as text rather than thrown, so a failed delete or a failed row
    ''' does not stop the remaining rows.
    ''' </summary>
    Public Sub registres2ServeiWeb(taula As DataTable, eliminar As Boolean, ByRef errors As Collection)
        Dim registres As DataRowCollection, json As String, sql As String, result As String, ex As Exception, taulaPerJSON As String = taula.TableName
        ' Rows of the local table clientsN are stored in the remote table clients.
        If (taulaPerJSON = "clientsN") Then
            taulaPerJSON = "clients"
        End If
        If eliminar Then
            result = "{" & _connectionString & ",""sql"":""delete from " & taulaPerJSON & """}"
            Try
                executarServeiWebP("execute_non_query", result, GetType(JSONResponse))
                ' Clearing categories also clears catxtipus. If the first delete throws, this
                ' second delete is skipped, but the rows are still sent.
                If (taulaPerJSON = "categories") Then
                    result = "{" & _connectionString & ",""sql"":""delete from catxtipus""}"
                    executarServeiWebP("execute_non_query", result, GetType(JSONResponse))
                End If
            Catch ex
                errors.Add("Error eliminant dades taula '" & taula.TableName & "': " & ex.Message)
            End Try
        End If
        registres = taula.Rows
        json = ""
        For n = 0 To registres.Count - 1
            json = getJSONString(registres(n))
            ' delete_all is 0 because any clearing was already done above. Each request carries a
            ' registres array with exactly one row.
            sql = "{" & connectionString & ",""db_table"":""" & taulaPerJSON & """,""delete_all"":0,""registres"":[" & json & "]}"
            Try
                executarServeiWebP("set_registres", sql, GetType(JSONResponse))
            Catch ex
                errors.Add("Error desant registre a la taula '" & taula.TableName & "': " & ex.Message)
            End Try
        Next
    End Sub
End Class

''' <summary>
''' Reply shape read by DataContractJsonSerializer. The member names must match the JSON keys in the
''' reply.
''' </summary>
<System.Runtime.Serialization.DataContractAttribute()> Class JSONResponse
    <System.Runtime.Serialization.DataMemberAttribute()> Public success As Boolean
    <System.Runtime.Serialization.DataMemberAttribute()> Public msg As String
    <System.Runtime.Serialization.DataMemberAttribute()> Public data As String
End Class
