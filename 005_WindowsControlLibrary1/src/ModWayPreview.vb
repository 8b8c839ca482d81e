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
        Documento.DefaultPageSettings.Landscape = (WOrientacao <> TipoOrientacao.Retrato)
        PaginaImpressa = 0
        AddHandler Documento.PrintPage, AddressOf ImprimePagina
        Try
            Documento.Print()
        Catch ex As Exception
            MsgBox("Falha na impressão!" & vbCrLf & ex.Message)
        End Try
    End Sub

    Private Sub ImprimePagina(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim Pagina As New frmWayPreview
        PaginaImpressa = PaginaImpressa + 1
        Pagina.G1 = e.Graphics
        Pagina.txtZoom.Text = "100"
        Pagina.lblPagina.Text = PaginaImpressa.ToString
        Pagina.Apresentar()
        Pagina.Dispose()
        e.HasMorePages = PaginaImpressa < Tot_Paginas
    End Sub

End Module
