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

    ''' <summary>Waits for the PDF printer's next file and returns the text of each page.</summary>
    Friend Shared Function PaginasImpressas(ByVal Imprimir As Action) As List(Of String)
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
        Dim P As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & Pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim Texto As String = P.StandardOutput.ReadToEnd()
        P.WaitForExit()
        Return Texto.Split(ChrW(12)).Where(Function(Pagina) Pagina.Trim <> "").ToList()
    End Function

    <Fact>
    Public Sub DirectPrintingPrintsEveryPageOnItsOwnSheet()
        Dim Paginas As List(Of String) = Nothing
        Ui.Run(Sub()
                   Dim Prev = Relatorio()
                   Prev.DiretoImpressora = True
                   Paginas = PaginasImpressas(Sub() Prev.Apresenta(0))
                   Prev.DiretoImpressora = False
               End Sub)
        Assert.Equal(2, Paginas.Count)
        Assert.Contains("PRIMEIRA PAGINA", Paginas(0))
        Assert.DoesNotContain("SEGUNDA", Paginas(0))
        Assert.Contains("SEGUNDA PAGINA", Paginas(1))
    End Sub
End Class
