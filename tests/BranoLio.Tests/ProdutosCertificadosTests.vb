Imports System.Reflection

''' <summary>Products with their heats, and certificates with items, search and print.</summary>
Public Class ProdutosCertificadosTests

    ''' <summary>
    ''' Empties the tables in dependency order: items name a certificate, product and heat, and
    ''' heats name a product and a person (as the inserts show), so those rows are deleted before
    ''' the rows they point to.
    ''' </summary>
    Private Shared Sub Prepara()
        Banco.Conecta()
        ModBranoLio.Demonstracao = True
        For Each Tabela As String In {"ITEMCERTIFICADO", "CERTIFICADOS", "CORRIDAS", "PRODUTOS", "PESSOAS", "CONFIGCERT"}
            Banco.Executa("delete from " & Tabela)
        Next
        ' Supplier 10 is used for heats and customer 20 for certificates; the grids and the print
        ' show their FANTASIA names.
        Banco.Executa("insert into PESSOAS (ID_PESSOA, NOME, FANTASIA, FORNECEDOR) values (10, 'SIDERURGICA NACIONAL', 'SIDER', '1')")
        Banco.Executa("insert into PESSOAS (ID_PESSOA, NOME, FANTASIA, CLIENTE) values (20, 'CLIENTE FINAL LTDA', 'CLIFIN', '1')")
    End Sub

    ''' <summary>
    ''' Calls a protected On… handler by reflection, to raise a double click or mouse press that no
    ''' PerformClick can produce.
    ''' </summary>
    Private Shared Sub Evento(ByVal Controle As Control, ByVal Metodo As String, ByVal Argumento As Object)
        Controle.GetType.GetMethod(Metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Controle, {Argumento})
    End Sub

    <Fact>
    Public Sub ProductWithItsHeatsIsSavedAlteredConsultedDeletedAndFound()
        Prepara()
        Ui.Run(Sub()
                   Dim F As frmProdutos = Programa.Forms.frmProdutos
                   F.Show()
                   F.cmdNovo.PerformClick()
                   F.txtNome.Text = "BARRA REDONDA"
                   F.cmdGravar.PerformClick()
                   Assert.Equal("1", F.txtCodigo.Text)
                   ' The handler fills the heat dialog that cmdNovaCorrida opens; the supplier is
                   ' set by its ID and the analysis value uses a decimal comma.
                   Ui.QuandoAbrir("frmCorrida", Sub(C)
                                                    Dim Corrida As frmCorrida = CType(C, frmCorrida)
                                                    Corrida.txtFornecedor.ID = "10"
                                                    Corrida.txtCorrida.Text = "A123"
                                                    Corrida.txtAn1.Text = "0,45"
                                                    Corrida.cmdGravar.PerformClick()
                                                End Sub)
                   F.cmdNovaCorrida.PerformClick()
                   ' The saved heat appears in the product's grid with the supplier's short name.
                   Assert.Equal("A123", F.Grade.Rows(0).Cells("Corrida").Value)
                   Assert.Equal("SIDER", F.Grade.Rows(0).Cells("NomePessoa").Value)
                   Ui.QuandoAbrir("frmCorrida", Sub(C)
                                                    Dim Corrida As frmCorrida = CType(C, frmCorrida)
                                                    ' The alter dialog must open with the stored 0,45
                                                    ' before it is changed.
                                                    Assert.Equal("0,45", Corrida.txtAn1.Text)
                                                    Corrida.txtAn1.Text = "0,50"
                                                    Corrida.cmdGravar.PerformClick()
                                                End Sub)
                   F.cmdAlterarCorrida.PerformClick()
                   Dim SoLeitura As Boolean = False
                   Ui.QuandoAbrir("frmCorrida", Sub(C)
                                                    Dim Corrida As frmCorrida = CType(C, frmCorrida)
                                                    ' Consult mode must show the heat read-only with
                                                    ' saving disabled; And evaluates both sides.
                                                    SoLeitura = Corrida.txtCorrida.ReadOnly And Not Corrida.cmdGravar.Enabled
                                                    Corrida.cmdRetornar.PerformClick()
                                                End Sub)
                   F.cmdConsultarCorrida.PerformClick()
                   Assert.True(SoLeitura)
                   ' A product in use by a certificate is kept, and so is its heat.
                   Banco.Executa("insert into ITEMCERTIFICADO (ID_CERTIFICADO, SEQUENCIA, ID_PRODUTO, ID_CORRIDA) values (9, 0, 1, 1)")
                   F.cmdExcluir.PerformClick()
                   F.cmdExcluirCorrida.PerformClick()
                   ' Once the item is gone, the heat can be deleted later on.
                   Banco.Executa("delete from ITEMCERTIFICADO")
                   ' The product search by heat picks the product back into the register.
                   F.cmdNovo.PerformClick()
                   F.txtNome.Text = "CHAPA"
                   F.cmdGravar.PerformClick()
                   Ui.QuandoAbrir("frmBuscaProduto", Sub(B)
                                                         Dim Busca As frmBuscaProduto = CType(B, frmBuscaProduto)
                                                         ' Lowercase "a123" must still find heat A123.
                                                         Busca.txtCorrida.Text = "a123"
                                                         Busca.cmdConsultar.PerformClick()
                                                         ' A double click on the first result row picks that
                                                         ' product into the register.
                                                         Evento(Busca.Grade, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 0))
                                                     End Sub)
                   F.cmdBuscaProduto.PerformClick()
                   Assert.Equal("BARRA REDONDA", F.txtNome.Text)
                   ' Deleting the heat is now allowed: it asks for confirmation (the third
                   ' message) and the grid empties.
                   F.cmdExcluirCorrida.PerformClick()
                   Assert.Equal(0, F.Grade.Rows.Count)
                   Assert.Equal({"Este produto está registrado em um ou mais certificados e não pode ser excluido!",
                                 "Esta corrida está registrada em um ou mais certificados e não pode ser excluida!",
                                 "Deseja realmente excluir a corrida?"}, Ui.Mensagens.ToArray())
                   F.Close()
                   Programa.Forms.frmProdutos = Nothing
               End Sub)
        ' The heat is gone from the database as well.
        Assert.Equal(0, CInt(Banco.Executa("select count(*) from CORRIDAS")))
    End Sub

    <Fact>
    Public Sub CertificateWithItsItemsIsSavedFoundAndPrintedInTheConfiguredLayout()
        Prepara()
        Banco.Executa("insert into PRODUTOS (ID_PRODUTO, NOME) values (1, 'BARRA REDONDA')")
        ' Heat 5 of product 1 from supplier 10 carries the specification, dimension standard and
        ' values the print must show.
        Banco.Executa("insert into CORRIDAS (ID_CORRIDA, ID_PRODUTO, ID_PESSOA, CORRIDA, ESPECIFICACAO, PADRAODIM, AN1, LIMESC) values (5, 1, 10, 'A123', 'SAE 1045', 'DIN 1013', '0,45', '350')")
        Dim Paginas As List(Of Bitmap) = Nothing
        Dim Textos As String = Nothing
        ' A real PNG is written to the temp folder so the logo path points to an existing file.
        Dim Logo As String = IO.Path.Combine(IO.Path.GetTempPath(), "logo-certificado.png")
        Using Imagem As New Bitmap(40, 20)
            Imagem.Save(Logo, Imaging.ImageFormat.Png)
        End Using
        Ui.Run(Sub()
                   ModBranoLio.AjustaDataAbreviada()
                   Dim Config As New frmConfigCert
                   Config.Show()
                   Config.txtAn1.Text = "C %"
                   Config.txtLEsc1.Text = "ESCOAMENTO"
                   Config.txtRodTamLinha.Text = ""
                   ' A logo by its full path, as the chooser gives it.
                   Config.txtLogotipo.Text = Logo
                   ' Saving gives "Configuração gravada!", the first message expected at the end.
                   Config.cmdGravar.PerformClick()
                   Config.Close()
                   Dim F As frmCertificados = Programa.Forms.frmCertificados
                   F.Show()
                   F.cmdNovo.PerformClick()
                   Assert.Equal("1", F.txtCodigo.Text)
                   ' The customer is set by ID and Refresh loads its data.
                   F.txtCliente.ID = "20"
                   F.txtCliente.Refresh()
                   F.txtPedido.Text = "PED-77"
                   F.txtNotaFiscal.Text = "123"
                   Ui.QuandoAbrir("frmItemCertificado", Sub(I)
                                                            Dim Item As frmItemCertificado = CType(I, frmItemCertificado)
                                                            Item.txtProduto.ID = "1"
                                                            Item.txtProduto.Refresh()
                                                            Item.txtQuantidade.Text = "10"
                                                            ' The first OK, with no heat picked, gives
                                                            ' "Selecione uma corrida!", the second message; the
                                                            ' heat is then chosen and OK is pressed again.
                                                            Item.cmdOK.PerformClick()
                                                            ' A click on the heat's first cell, the one the grid made current.
                                                            Dim Celula As Rectangle = Item.Grade.GetCellDisplayRectangle(1, 0, False)
                                                            ' Pressed 5 px inside the cell's corner so the press
                                                            ' lands in column 1 of row 0.
                                                            Evento(Item.Grade, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, Celula.X + 5, Celula.Y + 5, 0))
                                                            Item.cmdOK.PerformClick()
                                                        End Sub)
                   F.cmdNovoItem.PerformClick()
                   ' The chosen heat A123 reaches the certificate's item grid.
                   Assert.Equal("A123", F.Grade.Rows(0).Cells("Corrida").Value)
                   F.cmdGravar.PerformClick()
                   ' The search by heat brings the certificate back.
                   F.cmdNovo.PerformClick()
                   ' cmdNovo followed by cmdDesfazer gives the "Desfazer a operação?" prompt, the
                   ' third message, and leaves no new record open before the search.
                   F.cmdDesfazer.PerformClick()
                   Ui.QuandoAbrir("frmBuscaCertificado", Sub(B)
                                                             Dim Busca As frmBuscaCertificado = CType(B, frmBuscaCertificado)
                                                             Busca.txtCorrida.Text = "a123"
                                                             ' From a start date on, the end date left blank.
                                                             Busca.txtData1.Text = "01/01/2000"
                                                             Busca.cmdConsultar.PerformClick()
                                                             Evento(Busca.Grade, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 0))
                                                         End Sub)
                   F.cmdBusca.PerformClick()
                   Assert.Equal("PED-77", F.txtPedido.Text)
                   ' The handler clicks print in the preview and closes it, while PaginasImpressas
                   ' waits for the resulting PDF.
                   Ui.QuandoAbrir("frmWayPreview", Sub(P)
                                                       Ui.Clica(P, "cmdImprimir")
                                                       P.Close()
                                                   End Sub)
                   Paginas = PreviewTests.PaginasImpressas(Sub() F.cmdListagem.PerformClick())
                   ' The texts of page 1 are read from the preview's table, as the print uses
                   ' them.
                   Textos = PreviewTests.TextosDaPagina(1)
                   Assert.Equal({"Configuração gravada!", "Selecione uma corrida!", "Desfazer a operação?"}, Ui.Mensagens.ToArray())
                   F.Close()
                   Programa.Forms.frmCertificados = Nothing
               End Sub)
        ' The database holds the order number and the item tied to heat 5.
        Assert.Equal("PED-77", CStr(Banco.Executa("select PEDIDO from CERTIFICADOS where ID_CERTIFICADO = 1")))
        Assert.Equal(5, CInt(Banco.Executa("select ID_CORRIDA from ITEMCERTIFICADO where ID_CERTIFICADO = 1")))
        Assert.Single(Paginas)
        Assert.True(PreviewTests.Escuros(Paginas(0)) > 0)
        ' The configured labels (C %, ESCOAMENTO) must appear with the heat's values (0,45, 350),
        ' along with the customer, order, product, heat and standards.
        For Each Texto As String In {"CERTIFICADO DE QUALIDADE", "CLIFIN", "PED-77", "BARRA REDONDA", "A123", "DIN 1013", "SAE 1045", "C %", "0,45", "ESCOAMENTO", "350"}
            Assert.Contains(Texto, Textos)
        Next
    End Sub

    <Fact>
    Public Sub DemonstrationAllowsFiveCertificates()
        Prepara()
        ' Five certificates already exist before the form opens.
        For I As Integer = 1 To 5
            Banco.Executa("insert into CERTIFICADOS (ID_CERTIFICADO, ID_PESSOA) values (" & I & ", 20)")
        Next
        Ui.Run(Sub()
                   ' Prepara emptied CONFIGCERT; saving the form as it opens puts a configuration
                   ' back before frmCertificados is used.
                   Dim Config As New frmConfigCert
                   Config.Show()
                   Config.cmdGravar.PerformClick()
                   Config.Close()
                   Dim F As frmCertificados = Programa.Forms.frmCertificados
                   F.Show()
                   F.cmdNovo.PerformClick()
                   ' Last() is used because the configuration's save message comes first.
                   Assert.Equal("A versão de Demonstração não permite cadastrar mais que 5 registros!", Ui.Mensagens.Last())
                   F.Close()
                   Programa.Forms.frmCertificados = Nothing
               End Sub)
    End Sub
End Class
