Imports System.IO
Imports System.Threading

''' <summary>WayPreview and frmWayPreview: pages built, shown, paged through and printed.</summary>
Public Class PreviewTests

    Private Shared Function Relatorio() As WindowsControlLibrary1.WayPreview
        Dim Prev As New WindowsControlLibrary1.WayPreview
        Assert.True(Prev.Prepara())
        Prev.NovaPagina()
        Prev.Texto(2, 2, 12, "E", "0", 1, 0, 0, "PRIMEIRA PAGINA")
        Prev.BOX(1, 1, 5, 19, "Azul", "BOX", 2)
        Prev.NovaPagina()
        Prev.TXT("Arial", 2, 10, 10, "C", "Vermelho", 0, 1, 0, "SEGUNDA PAGINA")
        Prev.RETA(3, 1, 3, 19, "0", 1)
        Prev.BOX(4, 1, 6, 19, "CinzaClaro", "BF", 0)
        Return Prev
    End Function

    Friend Shared Function Preview() As Form
        For Each F As Form In Application.OpenForms
            If F.GetType.Name = "frmWayPreview" AndAlso F.Visible Then Return F
        Next
        Return Nothing
    End Function

    ''' <summary>Runs what opens the preview modally and returns the page count it shows.</summary>
    Friend Shared Function PaginasMostradas(ByVal Abrir As Action) As String
        Dim Paginas As String = Nothing
        Ui.QuandoAbrir("frmWayPreview", Sub(P)
                                            Paginas = Controle(P, "lblTotPaginas").Text
                                            P.Close()
                                        End Sub)
        Abrir()
        Return Paginas
    End Function

    Friend Shared Function Controle(ByVal F As Form, ByVal Nome As String) As Control
        Return F.Controls.Find(Nome, True)(0)
    End Function

    <Fact>
    Public Sub TwoPagesAreShownAndPagedThrough()
        Ui.Run(Sub()
                   Dim Prev = Relatorio()
                   Assert.Equal(2, Prev.PaginaAtual())
                   Prev.Apresenta(0)
                   Dim F As Form = Preview()
                   ' As when the user clicks into the window (Xvfb has no window manager to do it).
                   F.GetType.GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F, {EventArgs.Empty})
                   Assert.Equal("2", Controle(F, "lblTotPaginas").Text)
                   Assert.Equal("1", Controle(F, "lblPagina").Text)
                   CType(Controle(F, "cmdProxima"), Button).PerformClick()
                   Assert.Equal("2", Controle(F, "lblPagina").Text)
                   CType(Controle(F, "cmdProxima"), Button).PerformClick()
                   Assert.Equal("2", Controle(F, "lblPagina").Text)
                   CType(Controle(F, "cmdPrimeira"), Button).PerformClick()
                   Assert.Equal("1", Controle(F, "lblPagina").Text)
                   CType(Controle(F, "cmdUltima"), Button).PerformClick()
                   CType(Controle(F, "cmdAnterior"), Button).PerformClick()
                   Assert.Equal("1", Controle(F, "lblPagina").Text)
                   Assert.Empty(Ui.Mensagens)
                   F.Close()
               End Sub)
    End Sub

    ''' <summary>Waits for the PDF printer's next file; returns, per printed page, how many of its
    ''' points are dark (in a 50 dpi grey rendering).</summary>
    Friend Shared Function PaginasImpressas(ByVal Imprimir As Action) As List(Of Integer)
        Dim Pasta As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Directory.CreateDirectory(Pasta)
        For Each Arquivo As String In Directory.GetFiles(Pasta)
            File.Delete(Arquivo)
        Next
        Imprimir()
        Dim Pdf As String = Nothing
        For I As Integer = 1 To 120
            Dim Achados() As String = Directory.GetFiles(Pasta, "*.pdf")
            If Achados.Length > 0 AndAlso New FileInfo(Achados(0)).Length > 0 Then
                Thread.Sleep(1000)
                Pdf = Achados(0)
                Exit For
            End If
            Thread.Sleep(500)
        Next
        Assert.NotNull(Pdf)
        Process.Start("pdftoppm", "-r 50 -gray """ & Pdf & """ """ & Path.Combine(Pasta, "pagina") & """").WaitForExit()
        Dim Escuros As New List(Of Integer)
        For Each Imagem As String In Directory.GetFiles(Pasta, "pagina*.pgm").OrderBy(Function(N) N)
            Dim Bytes() As Byte = File.ReadAllBytes(Imagem)
            ' Binary PGM: three header lines (P5, size, maximum), then one byte per point.
            Dim Inicio As Integer = 0
            For Linha As Integer = 1 To 3
                Inicio = Array.IndexOf(Bytes, CByte(10), Inicio) + 1
            Next
            Escuros.Add(Bytes.Skip(Inicio).Count(Function(B) B < 200))
        Next
        Return Escuros
    End Function

    ''' <summary>The texts of one page of the report, read as the preview reads them.</summary>
    Friend Shared Function TextosDaPagina(ByVal Pagina As Integer) As String
        Dim Tabela As Object = WindowsControlLibrary1.ModWayPreview.Tabela
        Dim Textos As New List(Of String)
        Tabela.Filter = "Pagina = " & Pagina
        While Not Tabela.EOF
            Textos.Add(Tabela.Fields("Texto").Value.ToString)
            Tabela.MoveNext()
        End While
        Return String.Join("|", Textos)
    End Function

    <Fact>
    Public Sub DirectPrintingPrintsEveryPageOnItsOwnSheet()
        Dim Paginas As List(Of Integer) = Nothing
        Ui.Run(Sub()
                   Dim Prev = Relatorio()
                   Prev.DiretoImpressora = True
                   Paginas = PaginasImpressas(Sub() Prev.Apresenta(0))
                   Prev.DiretoImpressora = False
                   Assert.Contains("PRIMEIRA PAGINA", TextosDaPagina(1))
                   Assert.DoesNotContain("SEGUNDA", TextosDaPagina(1))
                   Assert.Contains("SEGUNDA PAGINA", TextosDaPagina(2))
               End Sub)
        Assert.Equal(2, Paginas.Count)
        Assert.All(Paginas, Sub(Escuros) Assert.True(Escuros > 0))
    End Sub
End Class
