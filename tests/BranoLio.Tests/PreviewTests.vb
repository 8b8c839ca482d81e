Imports System.IO
Imports System.Threading

''' <summary>WayPreview and frmWayPreview: pages built, shown, paged through and printed.</summary>
Public Class PreviewTests

    ''' <summary>
    ''' Builds a two-page report without showing it, so each test picks preview or direct printing:
    ''' NovaPagina opens a page, then Texto and TXT place text, BOX frames or fills an area and RETA
    ''' draws a line on the page last opened.
    ''' </summary>
    Private Shared Function Relatorio() As WindowsControlLibrary1.WayPreview
        Dim Prev As New WindowsControlLibrary1.WayPreview
        ' Prepara must report success before any page is added.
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

    ''' <summary>
    ''' Found by type name among the open forms; the Visible check skips a preview that is already
    ''' closed or hidden, and Nothing comes back when none is shown.
    ''' </summary>
    Friend Shared Function Preview() As Form
        For Each F As Form In Application.OpenForms
            If F.GetType.Name = "frmWayPreview" AndAlso F.Visible Then Return F
        Next
        Return Nothing
    End Function

    ''' <summary>Runs what opens the preview modally and returns the page count it shows.</summary>
    Friend Shared Function PaginasMostradas(ByVal Abrir As Action) As String
        ' Stays Nothing if the preview never opens, so the caller's comparison then fails.
        Dim Paginas As String = Nothing
        ' The handler reads the page total and closes the preview, which lets Abrir return; only
        ' then is Paginas returned.
        Ui.QuandoAbrir("frmWayPreview", Sub(P)
                                            Paginas = Controle(P, "lblTotPaginas").Text
                                            P.Close()
                                        End Sub)
        Abrir()
        Return Paginas
    End Function

    Friend Shared Function Controle(ByVal F As Form, ByVal Nome As String) As Control
        ' Searches nested containers too; indexing the first match throws when no control of that
        ' name exists, so a renamed control fails the test at once.
        Return F.Controls.Find(Nome, True)(0)
    End Function

    <Fact>
    Public Sub TwoPagesAreShownAndPagedThrough()
        Ui.Run(Sub()
                   Dim Prev = Relatorio()
                   ' After the second NovaPagina the current page is 2.
                   Assert.Equal(2, Prev.PaginaAtual())
                   ' With DiretoImpressora off, Apresenta returns while the preview stays open, so
                   ' Preview() can find it next.
                   Prev.Apresenta(0)
                   Dim F As Form = Preview()
                   ' As when the user clicks into the window (Xvfb has no window manager to do it).
                   F.GetType.GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F, {EventArgs.Empty})
                   Assert.Equal("2", Controle(F, "lblTotPaginas").Text)
                   Assert.Equal("1", Controle(F, "lblPagina").Text)
                   CType(Controle(F, "cmdProxima"), Button).PerformClick()
                   Assert.Equal("2", Controle(F, "lblPagina").Text)
                   ' A second cmdProxima on the last page leaves it at 2: paging never runs past
                   ' the end.
                   CType(Controle(F, "cmdProxima"), Button).PerformClick()
                   Assert.Equal("2", Controle(F, "lblPagina").Text)
                   CType(Controle(F, "cmdPrimeira"), Button).PerformClick()
                   Assert.Equal("1", Controle(F, "lblPagina").Text)
                   CType(Controle(F, "cmdUltima"), Button).PerformClick()
                   ' From the last page (2), cmdAnterior steps back to 1.
                   CType(Controle(F, "cmdAnterior"), Button).PerformClick()
                   Assert.Equal("1", Controle(F, "lblPagina").Text)
                   Assert.Empty(Ui.Mensagens)
                   F.Close()
               End Sub)
    End Sub

    ''' <summary>Waits for the PDF printer's next file; returns its pages rendered at the given
    ''' resolution.</summary>
    Friend Shared Function PaginasImpressas(ByVal Imprimir As Action, Optional ByVal Resolucao As Integer = 50) As List(Of Bitmap)
        ' The printer's output folder is emptied first so that the first PDF found afterwards is
        ' this job's and no old pagina*.png is picked up.
        Dim Pasta As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Directory.CreateDirectory(Pasta)
        For Each Arquivo As String In Directory.GetFiles(Pasta)
            File.Delete(Arquivo)
        Next
        Imprimir()
        Dim Pdf As String = Nothing
        ' Polls up to 120 times at 500 ms, about a minute; a non-empty file means printing has
        ' started, and one more second lets the printer finish writing it. On a timeout Pdf stays
        ' Nothing and the NotNull assertion fails.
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
        ' pdftoppm writes each page as pagina-N.png at the given dpi; sorting the names gives page
        ' order.
        Process.Start("pdftoppm", "-r " & Resolucao & " -png """ & Pdf & """ """ & Path.Combine(Pasta, "pagina") & """").WaitForExit()
        Return Directory.GetFiles(Pasta, "pagina*.png").OrderBy(Function(N) N).Select(Function(N) New Bitmap(N)).ToList()
    End Function

    ''' <summary>How many points of the picture (or of a part of it) are dark.</summary>
    Friend Shared Function Escuros(ByVal Imagem As Bitmap, Optional ByVal Regiao As Rectangle = Nothing) As Integer
        ' The default Rectangle is empty, meaning the whole picture; Right and Bottom lie just
        ' outside the area, hence the - 1.
        If Regiao.IsEmpty Then Regiao = New Rectangle(0, 0, Imagem.Width, Imagem.Height)
        For X As Integer = Regiao.Left To Regiao.Right - 1
            For Y As Integer = Regiao.Top To Regiao.Bottom - 1
                Dim Cor As Color = Imagem.GetPixel(X, Y)
                ' A point is dark when the mean of R, G and B is under 200: white (255, 255, 255)
                ' is not, grey (180, 180, 180) is. CInt on R makes the sum an Integer so three
                ' bytes cannot overflow.
                If (CInt(Cor.R) + Cor.G + Cor.B) / 3 < 200 Then Escuros += 1
            Next
        Next
    End Function

    ''' <summary>The texts of one page of the report, read as the preview reads them.</summary>
    Friend Shared Function TextosDaPagina(ByVal Pagina As Integer) As String
        ' The table is late-bound through Object; filtering on Pagina restricts it to one page's
        ' rows, and their texts are joined with "|" so callers can search the result as a single
        ' string.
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
        Dim Paginas As List(Of Bitmap) = Nothing
        Ui.Run(Sub()
                   Dim Prev = Relatorio()
                   Prev.DiretoImpressora = True
                   Paginas = PaginasImpressas(Sub() Prev.Apresenta(0))
                   Prev.DiretoImpressora = False
                   ' The stored data must hold each page's text on its own page number, not both
                   ' on page 1.
                   Assert.Contains("PRIMEIRA PAGINA", TextosDaPagina(1))
                   Assert.DoesNotContain("SEGUNDA", TextosDaPagina(1))
                   Assert.Contains("SEGUNDA PAGINA", TextosDaPagina(2))
               End Sub)
        ' Two PDF pages means each report page came out on its own sheet, and dark points on each
        ' mean neither came out blank.
        Assert.Equal(2, Paginas.Count)
        Assert.All(Paginas, Sub(Pagina) Assert.True(Escuros(Pagina) > 0))
    End Sub

    <Fact>
    Public Sub PreviewShowsTheWholePageAndTheArrowStepsTheZoomByOne()
        Ui.Run(Sub()
                   Dim Prev = Relatorio()
                   ' Pages break at the sheet's height (A4).
                   Assert.Equal(29.7, Prev.TamanhoPagina, 1)
                   Prev.Apresenta(0)
                   Dim F As Form = Preview()
                   ' At 100 % (96 dpi) the picture reaches past the listings' right edge (20.1 cm) and footer (28.7 cm).
                   Dim Figura As Control = Controle(F, "Picture1")
                   ' Pixels are converted to millimetres at 96 dpi: a picture 794 px wide is 794 ×
                   ' 25.4 / 96 ≈ 210 mm, the A4 width.
                   Assert.True(Figura.Width * 25.4 / 96 > 201 And Figura.Height * 25.4 / 96 > 290)
                   ' What a click on the zoom's up, then its down arrow does in Mono's ScrollBar.
                   Dim Zoom As Control = Controle(F, "Scroll")
                   Dim Privado = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                   ' SmallDecrement is the up arrow and raises the zoom from 100 to 101;
                   ' SmallIncrement brings it back to 100, so the bar's value runs opposite to the
                   ' zoom.
                   GetType(ScrollBar).GetMethod("SmallDecrement", Privado).Invoke(Zoom, Nothing)
                   Assert.Equal("101", Controle(F, "txtZoom").Text)
                   GetType(ScrollBar).GetMethod("SmallIncrement", Privado).Invoke(Zoom, Nothing)
                   Assert.Equal("100", Controle(F, "txtZoom").Text)
                   Assert.Empty(Ui.Mensagens)
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ZoomStaysInItsRangeAndTheEnlargedPageIsDrawnAndScrolledWhole()
        Ui.Run(Sub()
                   Dim Prev = Relatorio()
                   Prev.Apresenta(0)
                   Dim F As Form = Preview()
                   Dim Privado = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                   Dim Zoom As Control = Controle(F, "txtZoom")
                   Zoom.Text = "200"
                   ' Text typed into txtZoom takes effect when the box loses focus, so that
                   ' handler is invoked directly.
                   Zoom.GetType.GetMethod("OnLostFocus", Privado).Invoke(Zoom, {EventArgs.Empty})
                   Dim Figura As Control = Controle(F, "Picture1")
                   ' The bitmap in the form's B1 field must be as wide as Picture1 at 200 %, so
                   ' the enlarged page is not cut to the old width.
                   Dim Imagem As Bitmap = CType(F.GetType.GetField("B1", Privado).GetValue(F), Bitmap)
                   Assert.Equal(Figura.Width, Imagem.Width)
                   ' The frame's right edge at 200 % lies past the unzoomed page.
                   Assert.True(Escuros(Imagem, New Rectangle(900, 0, Imagem.Width - 900, Imagem.Height)) > 0)
                   ' The vertical bar's Maximum equals the picture's height, so scrolling can
                   ' reach the page's bottom.
                   Assert.Equal(Figura.Height, CType(Controle(F, "Vertical"), ScrollBar).Maximum)
                   ' Typed 50, then the bar dragged to its maximum: the zoom stops at 5.
                   Zoom.Text = "50"
                   Zoom.GetType.GetMethod("OnLostFocus", Privado).Invoke(Zoom, {EventArgs.Empty})
                   Dim Barra As ScrollBar = CType(Controle(F, "Scroll"), ScrollBar)
                   ' A ThumbTrack to Maximum stands for dragging the bar to its end; raising the
                   ' bar's value lowers the zoom, as with SmallIncrement above.
                   GetType(ScrollBar).GetMethod("OnScroll", Privado).Invoke(Barra, {New ScrollEventArgs(ScrollEventType.ThumbTrack, Barra.Maximum)})
                   Assert.Equal("5", Zoom.Text)
                   Assert.Empty(Ui.Mensagens)
                   ' The zoom is kept for the next preview: back to 100 %.
                   Zoom.Text = "100"
                   Zoom.GetType.GetMethod("OnLostFocus", Privado).Invoke(Zoom, {EventArgs.Empty})
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintedTextKeepsThePreviewsSize()
        Dim NoPreview, Impresso As Integer
        Ui.Run(Sub()
                   Dim Prev As New WindowsControlLibrary1.WayPreview
                   Prev.Prepara()
                   Prev.NovaPagina()
                   Prev.Texto(2, 2, 24, "E", "0", 1, 0, 0, "TEXTO DE TAMANHO CONHECIDO")
                   Prev.Apresenta(0)
                   Dim F As Form = Preview()
                   ' Dark points of the text in the preview at 100 %.
                   NoPreview = Escuros(CType(F.GetType.GetField("B1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(F), Bitmap))
                   F.Close()
                   Prev.DiretoImpressora = True
                   ' Rendered at 96 dpi, the screen's resolution, so both counts measure the same
                   ' area; the accepted band is symmetric, since 0.8 = 1 / 1.25.
                   Impresso = Escuros(PaginasImpressas(Sub() Prev.Apresenta(0), 96)(0))
                   Prev.DiretoImpressora = False
               End Sub)
        ' Both at 96 dpi: the text covers about as many points on paper as in the preview at 100 %.
        Assert.InRange(Impresso / NoPreview, 0.8, 1.25)
    End Sub

    <Fact>
    Public Sub LandscapeReportPrintsWholeOnLandscapeSheets()
        Dim Paginas As List(Of Bitmap) = Nothing
        Ui.Run(Sub()
                   Dim Prev As New WindowsControlLibrary1.WayPreview
                   ' The orientation is set before Prepara and set back to Retrato at the end.
                   Prev.Orientacao = WindowsControlLibrary1.WayPreview.TipoOrientacao.Paisagem
                   Prev.Prepara()
                   For Pagina As Integer = 1 To 2
                       Prev.NovaPagina()
                       ' The frame runs from 1 cm in to TamanhoPagina - 1 and 28.7, so it depends
                       ' on the page size the landscape orientation gives.
                       Prev.BOX(1, 1, Prev.TamanhoPagina - 1, 28.7, "0", "BOX", 2)
                   Next
                   Prev.DiretoImpressora = True
                   Paginas = PaginasImpressas(Sub() Prev.Apresenta(0))
                   Prev.DiretoImpressora = False
                   Prev.Orientacao = WindowsControlLibrary1.WayPreview.TipoOrientacao.Retrato
               End Sub)
        Assert.Equal(2, Paginas.Count)
        For Each Pagina As Bitmap In Paginas
            ' A sheet wider than tall is a landscape sheet.
            Assert.True(Pagina.Width > Pagina.Height)
            ' The frame's right and bottom edges, 1 cm inside the sheet, are on the paper.
            Assert.True(Escuros(Pagina, New Rectangle(Pagina.Width * 0.9, 0, Pagina.Width * 0.1, Pagina.Height)) > 0)
            Assert.True(Escuros(Pagina, New Rectangle(0, Pagina.Height * 0.9, Pagina.Width, Pagina.Height * 0.1)) > 0)
        Next
    End Sub
End Class
