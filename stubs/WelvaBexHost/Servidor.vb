' Host of the WelvaBex stand-in (../WelvaBex): serves its Service1.asmx on http://localhost:8081/ for the stand-in of the maker's web service.
' Debian's xsp4 does not start with this Mono (it needs TLS types its Mono.Security no longer has),
' so this small host hands each request to ASP.NET's own web-service handling instead.
Imports System.Net
Imports System.Web
Imports System.Web.Hosting


''' <summary>
''' Serves ASP.NET web-service requests from an HttpListener on localhost:8081, one at a time,
''' through an ASP.NET application domain set over the folder above bin. Main flattens each
''' request's headers into name/value pairs and passes them, with the method, path, query and body,
''' to Aplicacao.Processa. Processa wraps them in a Pedido, runs HttpRuntime.ProcessRequest and
''' waits for EndOfRequest to set Terminou. The status, headers and body that Pedido collected then
''' go onto the listener's response, with Content-Type set through its own property and
''' Content-Length left out.
''' </summary>
Public Module Servidor

    Public Sub Main()
        ' The site is the folder above bin.
        Dim Pasta As String = IO.Path.GetDirectoryName(AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c))
        Dim Asp As Aplicacao = CType(ApplicationHost.CreateApplicationHost(GetType(Aplicacao), "/", Pasta), Aplicacao)
        Dim Ouvinte As New HttpListener
        Ouvinte.Prefixes.Add("http://localhost:8081/")
        Ouvinte.Start()
        Console.WriteLine("WelvaBex stand-in on http://localhost:8081/Service1.asmx")
        Do
            Dim Contexto As HttpListenerContext = Ouvinte.GetContext()
            Try
                Dim Corpo As New IO.MemoryStream
                Contexto.Request.InputStream.CopyTo(Corpo)
                Dim Cabecalhos As New List(Of String)
                For Each Nome As String In Contexto.Request.Headers.AllKeys
                    Cabecalhos.Add(Nome)
                    Cabecalhos.Add(Contexto.Request.Headers(Nome))
                Next
                Dim Resposta As Aplicacao.Resposta = Nothing
                Do While Resposta Is Nothing
                    Try
                        Resposta = Asp.Processa(Contexto.Request.HttpMethod, Contexto.Request.Url.AbsolutePath.TrimStart("/"c), Contexto.Request.Url.Query.TrimStart("?"c), Cabecalhos.ToArray(), Corpo.ToArray())
                    Catch ex As AppDomainUnloadedException
                        ' ASP.NET unloads its domain when the files in bin change: start it again.
                        Asp = CType(ApplicationHost.CreateApplicationHost(GetType(Aplicacao), "/", Pasta), Aplicacao)
                    End Try
                Loop
                Contexto.Response.StatusCode = Resposta.Status
                For I As Integer = 0 To Resposta.Cabecalhos.Length - 1 Step 2
                    If String.Equals(Resposta.Cabecalhos(I), "Content-Type", StringComparison.OrdinalIgnoreCase) Then
                        Contexto.Response.ContentType = Resposta.Cabecalhos(I + 1)
                    ElseIf Not String.Equals(Resposta.Cabecalhos(I), "Content-Length", StringComparison.OrdinalIgnoreCase) Then
                        Contexto.Response.AddHeader(Resposta.Cabecalhos(I), Resposta.Cabecalhos(I + 1))
                    End If
                Next
                Contexto.Response.OutputStream.Write(Resposta.Corpo, 0, Resposta.Corpo.Length)
            Catch ex As Exception
                Console.WriteLine(ex.ToString())
                Contexto.Response.StatusCode = 500
            End Try
            Contexto.Response.Close()
        Loop
    End Sub

End Module

''' <summary>Runs in ASP.NET's application domain and processes one request at a time.</summary>
Public Class Aplicacao
    Inherits MarshalByRefObject

    <Serializable()>
    Public Class Resposta
        Public Status As Integer = 200
        Public Cabecalhos() As String = {}
        Public Corpo() As Byte = {}
    End Class

    Public Function Processa(ByVal Verbo As String, ByVal Pagina As String, ByVal Consulta As String, ByVal Cabecalhos() As String, ByVal Corpo() As Byte) As Resposta
        Dim Pedido As New Pedido(Verbo, Pagina, Consulta, Cabecalhos, Corpo)
        HttpRuntime.ProcessRequest(Pedido)
        Pedido.Terminou.WaitOne()
        Pedido.Saida.Corpo = Pedido.Corpo.ToArray()
        Return Pedido.Saida
    End Function

    Public Overrides Function InitializeLifetimeService() As Object
        Return Nothing
    End Function
End Class

''' <summary>One request as ASP.NET reads it, and the response it writes.</summary>
Friend Class Pedido
    Inherits SimpleWorkerRequest

    Private ReadOnly Verbo As String
    Private ReadOnly Entrada() As Byte
    Private ReadOnly Recebidos As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly Enviados As New List(Of String)
    Public ReadOnly Saida As New Aplicacao.Resposta
    Public ReadOnly Corpo As New IO.MemoryStream
    Public ReadOnly Terminou As New Threading.ManualResetEvent(False)

    Public Sub New(ByVal Verbo As String, ByVal Pagina As String, ByVal Consulta As String, ByVal Cabecalhos() As String, ByVal Entrada() As Byte)
        MyBase.New(Pagina, Consulta, IO.TextWriter.Null)
        Me.Verbo = Verbo
        Me.Entrada = Entrada
        For I As Integer = 0 To Cabecalhos.Length - 1 Step 2
            Recebidos(Cabecalhos(I)) = Cabecalhos(I + 1)
        Next
    End Sub

    Public Overrides Function GetHttpVerbName() As String
        Return Verbo
    End Function

    Public Overrides Function GetKnownRequestHeader(ByVal index As Integer) As String
        Dim Valor As String = Nothing
        Recebidos.TryGetValue(GetKnownRequestHeaderName(index), Valor)
        Return Valor
    End Function

    Public Overrides Function GetUnknownRequestHeader(ByVal name As String) As String
        Dim Valor As String = Nothing
        Recebidos.TryGetValue(name, Valor)
        Return Valor
    End Function

    Public Overrides Function GetPreloadedEntityBody() As Byte()
        Return Entrada
    End Function

    Public Overrides Function IsEntireEntityBodyIsPreloaded() As Boolean
        Return True
    End Function

    Public Overrides Sub SendStatus(ByVal statusCode As Integer, ByVal statusDescription As String)
        Saida.Status = statusCode
    End Sub

    Public Overrides Sub SendKnownResponseHeader(ByVal index As Integer, ByVal value As String)
        Enviados.Add(GetKnownResponseHeaderName(index))
        Enviados.Add(value)
    End Sub

    Public Overrides Sub SendUnknownResponseHeader(ByVal name As String, ByVal value As String)
        Enviados.Add(name)
        Enviados.Add(value)
    End Sub

    Public Overrides Sub SendResponseFromMemory(ByVal data() As Byte, ByVal length As Integer)
        Corpo.Write(data, 0, length)
    End Sub

    Public Overrides Sub EndOfRequest()
        Saida.Cabecalhos = Enviados.ToArray()
        Terminou.Set()
    End Sub
End Class

