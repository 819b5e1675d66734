' Stand-in for the vendor's register of clients (the NRT web service that EntrarNRT asks through
' JSONWebServices.executarServeiWeb). Like any licence server's stand-in it refuses: every request
' (checkRegisterNRT or any other service) gets {"success":false,"msg":"NRT doesn't exist"}.
' It listens on this machine only, at the address of the programs' setting ServeiWebNRT:
'   mono NRTServer.exe [prefix]     (default http://localhost:18765/HermesG2/Tablets/index.php/)
Imports System.Net
Imports System.Text

Namespace NRTServer

    Public Module ServidorNRT

        Public Const PREFIX As String = "http://localhost:18765/HermesG2/Tablets/index.php/"

        ''' <summary>Starts listening at prefix and answers requests on a background thread.</summary>
        Public Function Inicia(ByVal prefix As String) As HttpListener
            Dim listener As New HttpListener()
            listener.Prefixes.Add(prefix)
            listener.Start()
            Dim fil As New Threading.Thread(Sub() Atendre(listener))
            fil.IsBackground = True
            fil.Start()
            Return listener
        End Function

        Private Sub Atendre(ByVal listener As HttpListener)
            While listener.IsListening
                Dim ctx As HttpListenerContext
                Try
                    ctx = listener.GetContext()
                Catch ex As Exception
                    Exit While
                End Try
                Try
                    Dim cos As Byte() = Encoding.UTF8.GetBytes("{""success"":false,""msg"":""NRT doesn't exist"",""data"":""""}")
                    ctx.Response.ContentType = "application/json"
                    ctx.Response.ContentLength64 = cos.Length
                    ctx.Response.OutputStream.Write(cos, 0, cos.Length)
                    ctx.Response.Close()
                Catch ex As Exception
                End Try
            End While
        End Sub

        Sub Main(ByVal args As String())
            Inicia(If(args.Length > 0, args(0), PREFIX))
            Console.WriteLine("NRTServer: " & If(args.Length > 0, args(0), PREFIX))
            Threading.Thread.Sleep(Threading.Timeout.Infinite)
        End Sub

    End Module

End Namespace
