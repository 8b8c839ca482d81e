' Stand-in for the maker's web service (WelvaBex.Service1), which cannot be had here. It answers
' only what BranoLio calls: BuscaAtuBanco with the schema updates kept in AtuBanco.xml, and
' LerCliBranoLio / AtivaChaveBranoLio for the licence server, which always refuse.
' Served on localhost by stubs/WelvaBexHost (setup.sh starts it).
Imports System.Web.Services


<WebService([Namespace]:="http://tempuri.org/")>
<WebServiceBinding(Name:="Service1Soap", ConformsTo:=WsiProfiles.BasicProfile1_1)>
Public Class Service1
    Inherits WebService

    ''' <summary>
    ''' The commands of Sistema whose version lies above VersaoInicial and up to VersaoFinal, in
    ''' version and sequence order, as a table with Versao, Sequencia and Comando.
    ''' </summary>
    <WebMethod()>
    Public Function BuscaAtuBanco(ByVal Sistema As String, ByVal VersaoInicial As Integer, ByVal VersaoFinal As Integer, ByRef Mensagem As String) As DataSet
        Dim Dados As New DataSet
        Dados.ReadXml(System.Web.Hosting.HostingEnvironment.MapPath("~/AtuBanco.xml"))
        Dim Linhas() As DataRow = Dados.Tables("Atualizacao").Select("Sistema = '" & Replace(Sistema, "'", "''") & "'")
        Dim Tabela As New DataTable("Atualizacao")
        Tabela.Columns.Add("Versao", GetType(Integer))
        Tabela.Columns.Add("Sequencia", GetType(Integer))
        Tabela.Columns.Add("Comando", GetType(String))
        Mensagem = ""
        If Linhas.Length = 0 Then Mensagem = "Sistema desconhecido: " & Sistema
        For Each Linha As DataRow In Linhas
            If CInt(Linha("Versao")) > VersaoInicial AndAlso CInt(Linha("Versao")) <= VersaoFinal Then
                Tabela.Rows.Add(CInt(Linha("Versao")), CInt(Linha("Sequencia")), CStr(Linha("Comando")))
            End If
        Next
        Tabela.DefaultView.Sort = "Versao, Sequencia"
        Dim Resposta As New DataSet("AtuBanco")
        Resposta.Tables.Add(Tabela.DefaultView.ToTable())
        Return Resposta
    End Function

    ''' <summary>The licence server's stand-in: no key is ever accepted.</summary>
    <WebMethod()>
    Public Function LerCliBranoLio(ByVal EMail As String, ByVal Chave As String, ByRef Mensagem As String) As DataSet
        Mensagem = "Chave não encontrada para este e-mail. O servidor de registro não está disponível nesta instalação."
        Return New DataSet
    End Function

    <WebMethod()>
    Public Function AtivaChaveBranoLio(ByVal EMail As String, ByVal Chave As String, ByRef Mensagem As String) As Boolean
        Mensagem = "Chave não ativada. O servidor de registro não está disponível nesta instalação."
        Return False
    End Function

End Class

