''' <summary>
''' Builds an in-memory ADO recordset of report elements, one row per element tagged with the
''' current page number, which later drives the preview or printing. Prepara must run first to
''' create and open the recordset. NovaPagina then starts each page, and Texto, TXT, BOX, PICT and
''' RETA each append one row, storing coordinates multiplied by 10. Every row sets all sixteen
''' fields, leaving unused ones blank or zero, so a single table holds every element kind, told
''' apart by the Tipo code. Apresenta ends the sequence, either calling Imprime or showing
''' frmWayPreview. DiretoImpressora decides which of those two paths Apresenta takes, and Orientacao
''' decides which paper dimension TamanhoPagina reports.
''' </summary>
Public Class WayPreview

    Enum TipoOrientacao
        Retrato
        Paisagem
    End Enum

    Public ReadOnly Property TamanhoPagina() As Single
        Get
            Dim pd As New PrintDialog

            ' Portrait returns the page height and landscape the width, both taken from the same
            ' default paper size (under Mono, Bounds is the page less its margins).
            If WOrientacao = ModWayPreview.TipoOrientacao.Retrato Then
                ' Any orientation other than Retrato falls to the Else branch and uses the width,
                ' and both branches divide by the same constant.
                TamanhoPagina = pd.PrinterSettings.DefaultPageSettings.PaperSize.Height / 39.36026936026936
            Else
                TamanhoPagina = pd.PrinterSettings.DefaultPageSettings.PaperSize.Width / 39.36026936026936
            End If
        End Get
    End Property

    Property Zoom() As Integer
        Get
            Return WZoom
        End Get
        Set(ByVal Valor As Integer)
            ' Clamps to the range 1 to 200, so 0 is stored as 1, 250 as 200, and 75 stays 75.
            If Valor < 1 Then
                WZoom = 1
            ElseIf Valor > 200 Then
                WZoom = 200
            Else
                WZoom = Valor
            End If

        End Set
    End Property

    Property DiretoImpressora() As Boolean
        Get
            Return Imprime_Direto
        End Get
        Set(ByVal Valor As Boolean)
            Imprime_Direto = Valor
        End Set
    End Property


    Property Orientacao() As TipoOrientacao
        Get
            Return WOrientacao
        End Get
        Set(ByVal Valor As TipoOrientacao)
            WOrientacao = Valor
        End Set
    End Property

    Function PaginaAtual() As Long
        ' Returns the page that rows are currently being tagged with, which is the last one
        ' NovaPagina opened.
        PaginaAtual = NumeroPagina
    End Function

    Function Prepara() As Boolean
        'Esta função cria o arquivo temporário para controle da visualização
        Prepara = True
        Err.Clear()
        On Error Resume Next
        ' Only the page total is reset here, not NumeroPagina, so NovaPagina should run before the
        ' first element for rows to be tagged with page 1.
        Tot_Paginas = 0

        'Criação da tabela temporária
        On Error Resume Next
        Tabela = CreateObject("ADODB.Recordset")
        ' Only a failure to create the recordset makes Prepara return False. With Resume Next
        ' still active, errors from the appends or Open below do not change the True result.
        If Err.Number Then
            MsgBox(Err.Description)
            Prepara = False
            Exit Function
        End If

        With Tabela
            .CursorLocation = 3 'CursorLocationEnum;  adUseClient
            .CursorType = 3 'CursorTypeEnum; adOpenStatic
            .LockType = 3 'LockTypeEnum; adLockOptimistic
        End With

        ' ADO field types used here: 200 is adVarChar with the given maximum length, 3 is
        ' adInteger, 6 is adCurrency and 4 is adSingle. The fields must be appended before Open,
        ' because the recordset has no data source.
        Tabela.Fields.Append("Fonte", 200, 60)
        Tabela.Fields.Append("Pagina", 3)
        Tabela.Fields.Append("Tipo", 200, 5)
        Tabela.Fields.Append("Linha", 6)
        Tabela.Fields.Append("Coluna", 6)
        Tabela.Fields.Append("Alinhamento", 200, 1)
        Tabela.Fields.Append("LinhaFinal", 6)
        Tabela.Fields.Append("ColunaFinal", 6)
        Tabela.Fields.Append("TamFonte", 3)
        Tabela.Fields.Append("Cor", 200, 15)
        Tabela.Fields.Append("Negrito", 4)
        Tabela.Fields.Append("Italico", 4)
        Tabela.Fields.Append("Sublinhado", 4)
        Tabela.Fields.Append("TipoBox", 200, 3)
        Tabela.Fields.Append("Espessura", 4)
        Tabela.Fields.Append("Texto", 200, 250)
        ' Opening with no source gives an empty, client-side static recordset that lives only in
        ' memory.
        Tabela.Open()
    End Function

    Sub NovaPagina()
        ' Pages are numbered from 1 upward in creation order, and the new page becomes the current
        ' one for every row added after this call.
        Tot_Paginas = Tot_Paginas + 1
        NumeroPagina = Tot_Paginas
    End Sub

    Sub Texto(ByVal Linha As Double, ByVal Coluna As Double, ByVal TamFonte As Integer, ByVal Alinhamento As String, ByVal Cor As String, ByVal Negrito As Integer, ByVal Italico As Integer, ByVal Sublinhado As Integer, ByVal Texto As String)
        ' Same as TXT, but with the font fixed to Arial.
        Tabela.AddNew()
        Tabela.Fields("Fonte").value = "Arial"
        Tabela.Fields("Pagina").value = NumeroPagina
        Tabela.Fields("Tipo").value = "TXT"
        ' Positions are scaled by 10 before storage, so a Linha of 2.5 is stored as 25.
        Tabela.Fields("Linha").value = Linha * 10
        Tabela.Fields("Coluna").value = Coluna * 10
        ' The alignment is uppercased, and the Alinhamento field holds only one character.
        Tabela.Fields("Alinhamento").value = UCase(Alinhamento)
        Tabela.Fields("LinhaFinal").value = 0
        Tabela.Fields("ColunaFinal").value = 0
        Tabela.Fields("TamFonte").value = TamFonte
        Tabela.Fields("Cor").value = Cor
        Tabela.Fields("Negrito").value = Negrito
        Tabela.Fields("Italico").value = Italico
        Tabela.Fields("Sublinhado").value = Sublinhado
        Tabela.Fields("TipoBox").value = ""
        Tabela.Fields("Espessura").value = 0
        Tabela.Fields("Texto").value = Texto
        Tabela.Update()
        ' Reports any error left in Err with a message box and then clears it, so the next
        ' element's check starts clean.
        If Err.Number Then
            MsgBox("Falha na gravação do arquivo temporário!" & Chr(13) & Err.Description)
            Err.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Adds a text element with a caller-chosen font name, which must fit the 60-character Fonte
    ''' field.
    ''' </summary>
    Sub TXT(ByVal Fonte As String, ByVal Linha As Double, ByVal Coluna As Double, ByVal TamFonte As Integer, ByVal Alinhamento As String, ByVal Cor As String, ByVal Negrito As Integer, ByVal Italico As Integer, ByVal Sublinhado As Integer, ByVal Texto As String)
        Tabela.AddNew()
        Tabela.Fields("Fonte").value = Fonte
        Tabela.Fields("Pagina").value = NumeroPagina
        Tabela.Fields("Tipo").value = "TXT"
        Tabela.Fields("Linha").value = Linha * 10
        Tabela.Fields("Coluna").value = Coluna * 10
        Tabela.Fields("Alinhamento").value = UCase(Alinhamento)
        Tabela.Fields("LinhaFinal").value = 0
        Tabela.Fields("ColunaFinal").value = 0
        Tabela.Fields("TamFonte").value = TamFonte
        Tabela.Fields("Cor").value = Cor
        Tabela.Fields("Negrito").value = Negrito
        Tabela.Fields("Italico").value = Italico
        Tabela.Fields("Sublinhado").value = Sublinhado
        Tabela.Fields("TipoBox").value = ""
        Tabela.Fields("Espessura").value = 0
        Tabela.Fields("Texto").value = Texto
        Tabela.Update()
        If Err.Number Then
            MsgBox("Falha na gravação do arquivo temporário!" & Chr(13) & Err.Description)
            Err.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Adds a box from (Linha, Coluna) to (LinhaFinal, ColunaFinal), with both corners scaled by
    ''' 10. The box kind goes into the 3-character TipoBox field and the thickness into Espessura.
    ''' </summary>
    Sub BOX(ByVal Linha As Double, ByVal Coluna As Double, ByVal LinhaFinal As Double, ByVal ColunaFinal As Double, ByVal Cor As String, ByVal Tipo As String, ByVal Espessura As Integer)
        Tabela.AddNew()
        Tabela.Fields("Fonte").value = ""
        Tabela.Fields("Pagina").value = NumeroPagina
        Tabela.Fields("Tipo").value = "BOX"
        Tabela.Fields("Linha").value = Linha * 10
        Tabela.Fields("Coluna").value = Coluna * 10
        Tabela.Fields("Alinhamento").value = ""
        Tabela.Fields("LinhaFinal").value = LinhaFinal * 10
        Tabela.Fields("ColunaFinal").value = ColunaFinal * 10
        Tabela.Fields("TamFonte").value = 0
        Tabela.Fields("Cor").value = Cor
        Tabela.Fields("Negrito").value = 0
        Tabela.Fields("Italico").value = 0
        Tabela.Fields("Sublinhado").value = 0
        Tabela.Fields("TipoBox").value = Tipo
        Tabela.Fields("Espessura").value = Espessura
        Tabela.Fields("Texto").value = ""
        Tabela.Update()
        If Err.Number Then
            MsgBox("Falha na gravação do arquivo temporário!" & Chr(13) & Err.Description)
            Err.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Reuses the end-point fields for size: LinhaFinal holds Altura and ColunaFinal holds Largura,
    ''' both scaled by 10. The picture location goes into the 250-character Texto field.
    ''' </summary>
    Sub PICT(ByVal Linha As Double, ByVal Coluna As Double, ByVal Altura As Double, ByVal Largura As Double, ByVal Localizacao As String)
        Tabela.AddNew()
        Tabela.Fields("Fonte").value = ""
        Tabela.Fields("Pagina").value = NumeroPagina
        Tabela.Fields("Tipo").value = "PIC"
        Tabela.Fields("Linha").value = Linha * 10
        Tabela.Fields("Coluna").value = Coluna * 10
        Tabela.Fields("Alinhamento").value = ""
        Tabela.Fields("LinhaFinal").value = Altura * 10
        Tabela.Fields("ColunaFinal").value = Largura * 10
        Tabela.Fields("TamFonte").value = 0
        Tabela.Fields("Cor").value = ""
        Tabela.Fields("Negrito").value = 0
        Tabela.Fields("Italico").value = 0
        Tabela.Fields("Sublinhado").value = 0
        Tabela.Fields("TipoBox").value = ""
        Tabela.Fields("Espessura").value = 0
        Tabela.Fields("Texto").value = Localizacao
        Tabela.Update()
        If Err.Number Then
            MsgBox("Falha na gravação do arquivo temporário!" & Chr(13) & Err.Description)
            Err.Clear()
        End If
    End Sub


    ''' <summary>
    ''' Stores a start and end point scaled by 10, with colour and thickness, under the type code
    ''' RET. TipoBox stays empty, which distinguishes it from a BOX row.
    ''' </summary>
    Sub RETA(ByVal Linha As Double, ByVal Coluna As Double, ByVal LinhaFinal As Double, ByVal ColunaFinal As Double, ByVal Cor As String, ByVal Espessura As Integer)
        Tabela.AddNew()
        Tabela.Fields("Fonte").value = ""
        Tabela.Fields("Pagina").value = NumeroPagina
        Tabela.Fields("Tipo").value = "RET"
        Tabela.Fields("Linha").value = Linha * 10
        Tabela.Fields("Coluna").value = Coluna * 10
        Tabela.Fields("Alinhamento").value = ""
        Tabela.Fields("LinhaFinal").value = LinhaFinal * 10
        Tabela.Fields("ColunaFinal").value = ColunaFinal * 10
        Tabela.Fields("TamFonte").value = 0
        Tabela.Fields("Cor").value = Cor
        Tabela.Fields("Negrito").value = 0
        Tabela.Fields("Italico").value = 0
        Tabela.Fields("Sublinhado").value = 0
        Tabela.Fields("TipoBox").value = ""
        Tabela.Fields("Espessura").value = Espessura
        Tabela.Fields("Texto").value = ""
        Tabela.Update()
        If Err.Number Then
            MsgBox("Falha na gravação do arquivo temporário!" & Chr(13) & Err.Description)
            Err.Clear()
        End If
    End Sub

    Sub Apresenta(ByVal Modo As Integer)
        ' Direct printing skips the form entirely, so Modo is ignored in that case.
        If Imprime_Direto = True Then
            Imprime()
        Else
            ' Any nonzero Modo shows the form modally, blocking until it closes, while zero shows
            ' it modelessly and returns at once.
            If Modo Then
                frmWayPreview.ShowDialog()
            Else
                frmWayPreview.Show()
            End If
        End If
    End Sub

    Private Sub WayPreview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
