Imports System.IO


''' <summary>The start (frmMenu, frmConfigDB, BranoLio.cfg) against the test database.</summary>
Public Class StartTests

    ''' <summary>
    ''' The cfg sits in the program's folder, so every test here deletes, writes or reads the same
    ''' file.
    ''' </summary>
    Private Shared ReadOnly Cfg As String = ModBranoLio.AppPath() & "BranoLio.cfg"

    ''' <summary>Shows frmMenu as the start does and closes it again; frmAtuBanco is recorded.</summary>
    Private Shared Function Inicia() As Boolean
        ' Set by the handler below, which runs only if frmAtuBanco is shown modally during the
        ' start. Closing that form lets the start go on.
        Dim AbriuAtualizacao As Boolean = False
        Ui.QuandoAbrir("frmAtuBanco", Sub(F)
                                          AbriuAtualizacao = True
                                          F.Close()
                                      End Sub)
        ' Showing frmMenu runs the start; by the time Show returns, the dialogs it opened have
        ' been answered.
        Programa.Forms.frmMenu.Show()
        Return AbriuAtualizacao
    End Function

    Private Shared Sub Fecha()
        Programa.Forms.frmMenu.Close()
        ' Setting the default instance to Nothing makes the next Programa.Forms.frmMenu a new
        ' form, so the next Inicia runs the start again.
        Programa.Forms.frmMenu = Nothing
    End Sub

    <Fact>
    Public Sub FirstStartAsksForTheDatabaseAndWritesTheCfgThatTheNextStartReads()
        ' With no cfg the start must ask for the access, so the handler below fills frmConfigDB
        ' and clicks OK.
        File.Delete(Cfg)
        Ui.Run(Sub()
                   Ui.QuandoAbrir("frmConfigDB", Sub(F)
                                                     Dim D As frmConfigDB = CType(F, frmConfigDB)
                                                     D.txtServidor.Text = "localhost"
                                                     D.txtPorta.Text = "3050"
                                                     D.txtUsuario.Text = "SYSDBA"
                                                     D.txtSenha.Text = "masterkey"
                                                     D.txtBanco.Text = Banco.Caminho
                                                     D.cmdOK.PerformClick()
                                                 End Sub)
                   Assert.False(Inicia())
                   Assert.Equal("Será necessário configurar o acesso ao banco de dados.", Ui.Mensagens(0))
                   Assert.Equal(Banco.Caminho, Programa.Forms.frmMenu.lblBanco.Text)
                   Fecha()
               End Sub)
        ' The cfg is read as UTF-16, the encoding EscreveCfg also uses. It holds five lines:
        ' server, port, user, encrypted password and database path.
        Dim Linhas() As String = File.ReadAllLines(Cfg, System.Text.Encoding.Unicode)
        Assert.Equal({"localhost", "3050", "SYSDBA"}, Linhas.Take(3).ToArray())
        Assert.NotEqual("masterkey", Linhas(3))
        Assert.Equal(Banco.Caminho, Linhas(4))
        ' Clearing these globals makes the second start prove that it reads the path and the
        ' decrypted password back from the file.
        ModBranoLio.PWD = ""
        ModBranoLio.CAMINHOBANCO = ""
        Ui.Run(Sub()
                   Inicia()
                   Assert.Empty(Ui.Mensagens)
                   Fecha()
               End Sub)
        Assert.Equal("masterkey", ModBranoLio.PWD)
        Assert.Equal(Banco.Caminho, ModBranoLio.CAMINHOBANCO)
    End Sub

    ''' <summary>
    ''' Writes the same five-line layout the first start produced, with the password encrypted by
    ''' the key used in RulesTests, so a test can start with a chosen password. WebServiceTests uses
    ''' it too.
    ''' </summary>
    Friend Shared Sub EscreveCfg(ByVal Senha As String)
        Dim C As New WindowsControlLibrary11.WayCrypt
        File.WriteAllLines(Cfg, {"localhost", "3050", "SYSDBA", C.Crypt(Senha, "MASTERKEY"), Banco.Caminho}, System.Text.Encoding.Unicode)
    End Sub

    <Fact>
    Public Sub StartReadsTheCompanyAndStaysInDemoModeWithoutItsKey()
        EscreveCfg("masterkey")
        ' The CNPJ is stored without punctuation and must come back in FormataDocumento's layout.
        ' The CHAVE value does not activate, so demo mode and the Ativar button remain.
        Banco.Executa("insert into FICHACADASTRAL (NOME, CNPJ, CHAVE) values ('ACOS TESTE LTDA', '11222333000181', '1-2')")
        Try
            Ui.Run(Sub()
                       Assert.False(Inicia())
                       Assert.Equal("ACOS TESTE LTDA", Programa.Forms.frmMenu.lblNomeEmpresa.Text)
                       Assert.Equal("11-222-333/0001-81", ModBranoLio.FichaEmpresa.CNPJ)
                       Assert.True(ModBranoLio.Demonstracao)
                       Assert.True(Programa.Forms.frmMenu.cmdAtivar.Visible)
                       Fecha()
                   End Sub)
        Finally
            ' The table must end empty, because ActivationIsRefusedAndDemoModeStays counts its
            ' rows.
            Banco.Executa("delete from FICHACADASTRAL")
        End Try
    End Sub

    <Fact>
    Public Sub OlderSchemaVersionOpensTheUpdate()
        EscreveCfg("masterkey")
        ' A version below 2 makes the start open frmAtuBanco, which shows the current and new
        ' versions. Restoring 2 keeps the later tests from opening it.
        Banco.Executa("update CONFIGURACAO set VersaoBanco = 1")
        Try
            Ui.Run(Sub()
                       Assert.True(Inicia())
                       Assert.Equal("1", Programa.Forms.frmAtuBanco.txtVersaoAtual.Text)
                       Assert.Equal("2", Programa.Forms.frmAtuBanco.txtVersaoNova.Text)
                       Fecha()
                   End Sub)
        Finally
            Banco.Executa("update CONFIGURACAO set VersaoBanco = 2")
        End Try
    End Sub

    <Fact>
    Public Sub WrongPasswordShowsTheFailureAndFallsBackToDemoValues()
        EscreveCfg("errada")
        Ui.Run(Sub()
                   ' Even after the connection fails, the start still opens frmAtuBanco, and the
                   ' menu shows the demo name.
                   Assert.True(Inicia())
                   Assert.StartsWith("Falha na conexão com o banco de dados!", Ui.Mensagens(0))
                   Assert.Equal("DEMONSTRAÇÃO DO SISTEMA", Programa.Forms.frmMenu.lblNomeEmpresa.Text)
                   Fecha()
               End Sub)
    End Sub

    <Fact>
    Public Sub BancoDeDadosChangesTheAccessAndRebuildsTheConnection()
        EscreveCfg("masterkey")
        Ui.Run(Sub()
                   Inicia()
                   Ui.QuandoAbrir("frmConfigDB", Sub(F)
                                                     Dim D As frmConfigDB = CType(F, frmConfigDB)
                                                     ' Only the path changes; the other fields keep what
                                                     ' frmConfigDB loaded. OK must update the label, the
                                                     ' connection string and the fifth line of the cfg.
                                                     D.txtBanco.Text = "/tmp/outro.fdb"
                                                     D.cmdOK.PerformClick()
                                                 End Sub)
                   ' The submenu opens when the mouse rests on Configuração e Backup.
                   Programa.Forms.frmMenu.mnuConfigurar.Visible = True
                   Programa.Forms.frmMenu.cmdBancoDeDados.PerformClick()
                   Assert.Equal("/tmp/outro.fdb", Programa.Forms.frmMenu.lblBanco.Text)
                   Assert.Contains("Database=/tmp/outro.fdb;", ModBranoLio.strConexao)
                   Fecha()
               End Sub)
        Assert.Equal("/tmp/outro.fdb", File.ReadAllLines(Cfg, System.Text.Encoding.Unicode)(4))
    End Sub

    <Fact>
    Public Sub CancelLeavesTagZeroAndWritesNothing()
        Ui.Run(Sub()
                   Dim D As New frmConfigDB
                   ' Registered before ShowDialog, because ShowDialog blocks until the timer finds
                   ' the form and clicks Cancel.
                   Ui.QuandoAbrir("frmConfigDB", Sub(F) CType(F, frmConfigDB).cmdCancelar.PerformClick())
                   ' Deleting the cfg first lets File.Exists show that Cancel wrote nothing.
                   File.Delete(Cfg)
                   D.ShowDialog()
                   Assert.Equal(0, CInt(D.Tag))
                   Assert.False(File.Exists(Cfg))
               End Sub)
    End Sub
End Class
