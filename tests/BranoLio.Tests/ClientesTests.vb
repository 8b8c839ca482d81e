''' <summary>frmClientes as frmMenu opens it: the register, its rules, the search and the listing.</summary>
Public Class ClientesTests

    ''' <summary>
    ''' Empties CERTIFICADOS and CORRIDAS before PESSOAS, whose rows they refer to by ID_PESSOA, and
    ''' turns on demonstration mode. As a result, new codes start at 1 and the five-record limit
    ''' applies.
    ''' </summary>
    Private Shared Sub Limpa()
        Banco.Conecta()
        ModBranoLio.Demonstracao = True
        Banco.Executa("delete from CERTIFICADOS")
        Banco.Executa("delete from CORRIDAS")
        Banco.Executa("delete from PESSOAS")
    End Sub

    ''' <summary>
    ''' Adds one record through the form's own buttons; the code is never typed, so txtCodigo then
    ''' shows the code the form assigned.
    ''' </summary>
    Private Shared Sub Novo(ByVal F As frmClientes, ByVal Nome As String, ByVal Fantasia As String, ByVal Documento As String)
        F.cmdNovo.PerformClick()
        F.txtNome.Text = Nome
        F.txtFantasia.Text = Fantasia
        F.txtCNPJ.Text = Documento
        F.cmdGravar.PerformClick()
    End Sub

    <Fact>
    Public Sub NewAlterUndoNavigateAndDelete()
        Limpa()
        Ui.Run(Sub()
                   Dim F As frmClientes = Programa.Forms.frmClientes
                   F.Show()
                   Novo(F, "ACOS BRASIL LTDA", "ACOS BR", "11.222.333/0001-81")
                   ' With PESSOAS empty, the first saved record gets code 1 and the next one gets
                   ' 2.
                   Assert.Equal("1", F.txtCodigo.Text)
                   Assert.False(F.cmdGravar.Visible)
                   Novo(F, "METAL SUL SA", "METSUL", "")
                   Assert.Equal("2", F.txtCodigo.Text)
                   Ui.Clica(F, "cmdPrimeiro")
                   Assert.Equal("ACOS BRASIL LTDA", F.txtNome.Text)
                   Ui.Clica(F, "cmdProximo")
                   Assert.Equal("METSUL", F.txtFantasia.Text)
                   Ui.Clica(F, "cmdAnterior")
                   Assert.Equal("1", F.txtCodigo.Text)
                   Ui.Clica(F, "cmdUltimo")
                   Assert.Equal("2", F.txtCodigo.Text)
                   ' Alter and save, then alter again and undo: the undo must bring back the saved
                   ' METAL SUL, not the original METSUL.
                   F.cmdAlterar.PerformClick()
                   F.txtFantasia.Text = "METAL SUL"
                   F.cmdGravar.PerformClick()
                   F.cmdAlterar.PerformClick()
                   F.txtFantasia.Text = "DESFEITO"
                   F.cmdDesfazer.PerformClick()
                   Assert.Equal("METAL SUL", F.txtFantasia.Text)
                   ' Deleting record 2 leaves the form on record 1.
                   F.cmdExcluir.PerformClick()
                   Assert.Equal("1", F.txtCodigo.Text)
                   ' Only undo and delete asked for confirmation; saving a record adds no message.
                   Assert.Equal({"Desfazer a operação?", "Desfazer realmente EXCLUIR o registro?"}, Ui.Mensagens.ToArray())
                   F.Close()
                   Programa.Forms.frmClientes = Nothing
               End Sub)
        ' Checked outside Ui.Run through a new connection: the delete of record 2 and the FANTASIA
        ' saved for record 1 reached the database.
        Assert.Equal(0, CInt(Banco.Executa("select count(*) from PESSOAS where ID_PESSOA = 2")))
        Assert.Equal("ACOS BR", CStr(Banco.Executa("select FANTASIA from PESSOAS where ID_PESSOA = 1")))
    End Sub

    <Fact>
    Public Sub RulesRefuseWhatTheRegisterMustNotStore()
        Limpa()
        ' Record 1 is referenced by a certificate, while records 2 to 4 are free, so there are
        ' four records before the form opens.
        Banco.Executa("insert into PESSOAS (ID_PESSOA, NOME, FANTASIA) values (1, 'CLIENTE', 'CLI')")
        Banco.Executa("insert into CERTIFICADOS (ID_CERTIFICADO, ID_PESSOA) values (1, 1)")
        For I As Integer = 2 To 4
            Banco.Executa("insert into PESSOAS (ID_PESSOA, NOME, FANTASIA) values (" & I & ", 'P" & I & "', 'P" & I & "')")
        Next
        Ui.Run(Sub()
                   Dim F As frmClientes = Programa.Forms.frmClientes
                   F.Show()
                   Ui.Clica(F, "cmdPrimeiro")
                   ' The first record is the one with a certificate, so the delete is refused.
                   F.cmdExcluir.PerformClick()
                   Assert.Equal("Este cliente está registrado em um ou mais certificados e não pode ser excluido!", Ui.Mensagens.Last())
                   ' A wrong CPF is refused on saving.
                   F.cmdNovo.PerformClick()
                   F.optFisica.Checked = True
                   F.txtNome.Text = "JOSE"
                   F.txtFantasia.Text = "ZE"
                   F.txtCNPJ.Text = "529.982.247-26"
                   F.cmdGravar.PerformClick()
                   Assert.Equal("CPF Inválido!", Ui.Mensagens.Last())
                   ' Someone else took the code meanwhile: the form offers the next one.
                   Banco.Executa("insert into PESSOAS (ID_PESSOA, NOME, FANTASIA) values (5, 'OUTRO', 'OUTRO')")
                   ' The form held 5 as the new code. After the outside insert, Gravar reports the
                   ' clash, moves to 6 and stores the record there in the same click, as the check
                   ' on ID_PESSOA 6 at the end shows. Records 1 to 6 then make six.
                   F.txtCNPJ.Text = "529.982.247-25"
                   F.cmdGravar.PerformClick()
                   Assert.StartsWith("Este código já foi utilizado para:", Ui.Mensagens.Last())
                   Assert.Equal("6", F.txtCodigo.Text)
                   ' Six records now: the demonstration allows no more.
                   F.cmdNovo.PerformClick()
                   Assert.Equal("A versão de Demonstração não permite cadastrar mais que 5 registros!", Ui.Mensagens.Last())
                   F.Close()
                   Programa.Forms.frmClientes = Nothing
               End Sub)
        ' Record 1 survived the refused delete.
        Assert.Equal(1, CInt(Banco.Executa("select count(*) from PESSOAS where ID_PESSOA = 1")))
        Assert.Equal("ZE", CStr(Banco.Executa("select FANTASIA from PESSOAS where ID_PESSOA = 6")))
    End Sub

    <Fact>
    Public Sub SearchByCodeByNameAndThroughTheBrowseAndTheListing()
        Limpa()
        For I As Integer = 1 To 3
            Banco.Executa("insert into PESSOAS (ID_PESSOA, NOME, FANTASIA) values (" & I & ", 'EMPRESA " & I & "', 'FANT " & I & "')")
        Next
        Ui.Run(Sub()
                   Dim F As frmClientes = Programa.Forms.frmClientes
                   F.Show()
                   ' Setting ID and calling Refresh searches by code and fills the form with
                   ' record 2.
                   F.Busca.ID = "2"
                   F.Busca.Refresh()
                   Assert.Equal("EMPRESA 2", F.txtNome.Text)
                   ' Several names match: frmBrowse lists them and the double-clicked one is read.
                   Dim Linhas As Integer
                   ' OnActivated is invoked by hand because the browse queries on activation. The
                   ' grid is then counted, and the row at index 2, the third one, is
                   ' double-clicked, which reads EMPRESA 3.
                   Ui.QuandoAbrir("frmBrowse", Sub(B)
                                                   B.GetType.GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(B, {EventArgs.Empty})
                                                   Dim Grade As DataGridView = CType(B.Controls.Find("Grade", True)(0), DataGridView)
                                                   Linhas = Grade.Rows.Count
                                                   Grade.GetType.GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grade, {New DataGridViewCellEventArgs(0, 2)})
                                               End Sub)
                   ' cmdBrowse is found by name and clicked through its protected OnClick, which
                   ' works whatever control type it is.
                   F.Busca.Controls.Find("cmdBrowse", True)(0).GetType.GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.Busca.Controls.Find("cmdBrowse", True)(0), {EventArgs.Empty})
                   ' At least the three EMPRESA rows are listed.
                   Assert.True(Linhas >= 3)
                   Assert.Equal("EMPRESA 3", F.txtNome.Text)
                   ' The listing of three clients must produce a single preview page.
                   Assert.Equal("1", PreviewTests.PaginasMostradas(Sub() F.cmdListagem.PerformClick()))
                   ' Neither the searches nor the listing raised any message.
                   Assert.Empty(Ui.Mensagens)
                   F.Close()
                   Programa.Forms.frmClientes = Nothing
               End Sub)
    End Sub
End Class
