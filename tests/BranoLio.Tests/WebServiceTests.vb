''' <summary>frmAtuBanco and frmRegistro against the web service's stand-in (setup.sh starts it).</summary>
Public Class WebServiceTests

    <Fact>
    Public Sub StartOnAVersionOneDatabaseRunsTheServedUpdate()
        StartTests.EscreveCfg("masterkey")
        ' Dropping TIPOITEM and setting version 1 give a version-1 schema. The start then opens
        ' frmAtuBanco, and the handler runs the update the web service serves.
        Banco.Executa("alter table ITEMCERTIFICADO drop TIPOITEM")
        Banco.Executa("update CONFIGURACAO set VersaoBanco = 1")
        Try
            Ui.Run(Sub()
                       Ui.QuandoAbrir("frmAtuBanco", Sub(F)
                                                         CType(F, frmAtuBanco).cmdAtualizar.PerformClick()
                                                         ' Closing the form after the update lets frmMenu's
                                                         ' start continue.
                                                         F.Close()
                                                     End Sub)
                       Programa.Forms.frmMenu.Show()
                       ' The only message is the end of the update, and both labels show 2
                       ' afterwards.
                       Assert.Equal({"Fim da atualização!"}, Ui.Mensagens.ToArray())
                       Assert.Equal("2", Programa.Forms.frmAtuBanco.lblVersao.Text)
                       Assert.Equal("2", Programa.Forms.frmAtuBanco.lblSequencia.Text)
                       Programa.Forms.frmMenu.Close()
                       Programa.Forms.frmMenu = Nothing
                   End Sub)
            Assert.Equal(2, CInt(Banco.Executa("select VersaoBanco from CONFIGURACAO")))
            Assert.Equal(1, CInt(Banco.Executa("select count(*) from RDB$RELATION_FIELDS where RDB$RELATION_NAME = 'ITEMCERTIFICADO' and RDB$FIELD_NAME = 'TIPOITEM'")))
        Finally
            ' The column is added back only if still missing, so a failed update does not leave
            ' the schema short for the other tests.
            If CInt(Banco.Executa("select count(*) from RDB$RELATION_FIELDS where RDB$RELATION_NAME = 'ITEMCERTIFICADO' and RDB$FIELD_NAME = 'TIPOITEM'")) = 0 Then
                Banco.Executa("alter table ITEMCERTIFICADO add TIPOITEM CHAR(1)")
            End If
            Banco.Executa("update CONFIGURACAO set VersaoBanco = 2")
        End Try
    End Sub

    ''' <summary>
    ''' The rows cover a key the service does not know, an empty e-mail and a blank key; each must
    ''' give exactly one message.
    ''' </summary>
    <Theory>
    <InlineData("cliente@exemplo.com.br", "1234-5678", "Chave não encontrada")>
    <InlineData("", "1234-5678", "Preencha corretamente o endereço de e-mail.")>
    <InlineData("cliente@exemplo.com.br", " ", "Informe a chave corretamente!")>
    Public Sub ActivationIsRefusedAndDemoModeStays(ByVal EMail As String, ByVal Chave As String, ByVal Mensagem As String)
        Banco.Conecta()
        ' Demo mode is switched on first, so the end can show that a refused activation leaves it
        ' on.
        ModBranoLio.Demonstracao = True
        Ui.Run(Sub()
                   Dim R As New frmRegistro
                   Ui.QuandoAbrir("frmRegistro", Sub(F)
                                                     R.txtEmail.Text = EMail
                                                     R.txtChave.Text = Chave
                                                     R.cmdAtivar.PerformClick()
                                                     ' R is the same instance the handler receives as F;
                                                     ' closing it after the click ends ShowDialog.
                                                     R.Close()
                                                 End Sub)
                   R.ShowDialog()
                   Assert.StartsWith(Mensagem, Ui.Mensagens.Single())
               End Sub)
        Assert.True(ModBranoLio.Demonstracao)
        ' No company row may be written; StartTests empties the table after its own insert, so any
        ' row here came from the activation.
        Assert.Equal(0, CInt(Banco.Executa("select count(*) from FICHACADASTRAL")))
    End Sub
End Class
