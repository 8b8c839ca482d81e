Imports System.Drawing.Printing

''' <summary>
''' State of the report being built by WayPreview and shown by frmWayPreview.
''' </summary>
Module ModWayPreview

    Enum TipoOrientacao
        Retrato
        Paisagem
    End Enum

    ' Recordset that holds every item of the report; Pagina tells the page of each item.
    Public Tabela As Object
    Public NumeroPagina As Long
    Public Tot_Paginas As Long
    Public WZoom As Integer = 100
    Public WOrientacao As TipoOrientacao
    Public Imprime_Direto As Boolean

    Private PaginaImpressa As Long

    ''' <summary>
    ''' Prints every page of the report on the default printer, one sheet per page, each drawn as
    ''' the preview draws it at 100%.
    ''' </summary>
    Public Sub Imprime()
        Dim Documento As New PrintDocument
        ' Landscape is the paper turned sideways: Mono's Landscape flag has CUPS turn the sheets
        ' from the second on once more.
        If WOrientacao <> TipoOrientacao.Retrato Then
            With Documento.DefaultPageSettings.PaperSize
                Documento.DefaultPageSettings.PaperSize = New PaperSize(.PaperName, .Height, .Width)
            End With
        End If
        PaginaImpressa = 0
        AddHandler Documento.PrintPage, AddressOf ImprimePagina
        Try
            Documento.Print()
        Catch ex As Exception
            MsgBox("Falha na impressão!" & vbCrLf & ex.Message)
        End Try
    End Sub

    Private Sub ImprimePagina(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        ' The page is drawn at 200% into a 96 dpi picture that fills the sheet: Mono's printing
        ' surface does not place text by the printer's resolution, a picture it places exactly; and
        ' libgdiplus sizes fonts at 96 dpi whatever the picture's resolution, so the zoom scales.
        Dim Pagina As New frmWayPreview
        Dim Imagem As New Bitmap(CInt(e.PageBounds.Width * 1.92), CInt(e.PageBounds.Height * 1.92))
        Imagem.SetResolution(96, 96)
        PaginaImpressa = PaginaImpressa + 1
        Pagina.G1 = Graphics.FromImage(Imagem)
        Pagina.txtZoom.Text = "200"
        Pagina.lblPagina.Text = PaginaImpressa.ToString
        Pagina.Apresentar()
        e.Graphics.PageUnit = GraphicsUnit.Display
        e.Graphics.DrawImage(Imagem, e.PageBounds)
        Pagina.G1.Dispose()
        Pagina.Dispose()
        Imagem.Dispose()
        e.HasMorePages = PaginaImpressa < Tot_Paginas
    End Sub

End Module
