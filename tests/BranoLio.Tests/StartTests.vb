Imports System.IO


''' <summary>The start (frmMenu, frmConfigDB, BranoLio.cfg) against the test database.</summary>
Public Class StartTests

    Private Shared ReadOnly Cfg As String = ModBranoLio.AppPath() & "BranoLio.cfg"

    ''' <summary>Shows frmMenu as the start does and closes it again; frmAtuBanco is recorded.</summary>
    Private Shared Function Inicia() As Boolean
        Dim AbriuAtualizacao As Boolean = False
        Ui.QuandoAbrir("frmAtuBanco", Sub(F)
                                          AbriuAtualizacao = True
                                          F.Close()
                                      End Sub)
        Programa.Forms.frmMenu.Show()
        Return AbriuAtualizacao
    End Function

    Private Shared Sub Fecha()
        Programa.Forms.frmMenu.Close()
        Programa.Forms.frmMenu = Nothing
    End Sub

    <Fact>
    Public Sub FirstStartAsksForTheDatabaseAndWritesTheCfgThatTheNextStartReads()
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
        Dim Linhas() As String = File.ReadAllLines(Cfg, System.Text.Encoding.Unicode)
        Assert.Equal({"localhost", "3050", "SYSDBA"}, Linhas.Take(3).ToArray())
        Assert.NotEqual("masterkey", Linhas(3))
        Assert.Equal(Banco.Caminho, Linhas(4))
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

    <Fact>
    Public Sub CancelLeavesTagZeroAndWritesNothing()
        Ui.Run(Sub()
                   Dim D As New frmConfigDB
                   Ui.QuandoAbrir("frmConfigDB", Sub(F) CType(F, frmConfigDB).cmdCancelar.PerformClick())
                   File.Delete(Cfg)
                   D.ShowDialog()
                   Assert.Equal(0, CInt(D.Tag))
                   Assert.False(File.Exists(Cfg))
               End Sub)
    End Sub
End Class
