Imports System.IO
Imports FirebirdSql.Data.FirebirdClient

''' <summary>Backup through frmBackup, and the restore that the WayBackupFB stand-in makes of it.</summary>
Public Class BackupTests

    ''' <summary>
    ''' Folder in which the test finds frmBackup.CFG and WayBackupFB.cfg; file names are appended to
    ''' it by plain concatenation, so it must end with a separator.
    ''' </summary>
    Private Shared ReadOnly Pasta As String = ModBranoLio.AppPath()
    Private Shared ReadOnly Arquivo As String = Path.Combine(Path.GetTempPath(), "branolio-teste.fbk")

    ''' <summary>
    ''' Opens frmBackup modally inside Ui.Run. Resposta is queued before the dialog, and the
    ''' QuandoAbrir handler fills the backup path, clicks Processar and closes the form, so
    ''' ShowDialog returns without user input. The No test shows that the queued answer goes to the
    ''' question "Deseja realmente efetuar o backup?".
    ''' </summary>
    Private Shared Sub Backup(ByVal Resposta As MsgBoxResult)
        Banco.Conecta()
        Ui.Run(Sub()
                   Ui.Respostas.Enqueue(Resposta)
                   Ui.QuandoAbrir("frmBackup", Sub(F)
                                                   Dim B As frmBackup = CType(F, frmBackup)
                                                   B.txtNome.Text = Arquivo
                                                   B.cmdProcessar.PerformClick()
                                                   B.Close()
                                               End Sub)
                   Programa.Forms.frmBackup.ShowDialog()
                   ' Cleared after the dialog, as every test here does with the forms it takes
                   ' from Programa.Forms.
                   Programa.Forms.frmBackup = Nothing
               End Sub)
    End Sub

    <Fact>
    Public Sub BackupRestoresThroughTheStandInToTheStateItWasTakenIn()
        ' Removed first so that File.Exists below can only pass if this run wrote the backup.
        File.Delete(Arquivo)
        ' Row 900 exists when the backup is taken and is deleted before the restore, so reading it
        ' from the restored file proves that the restore gives back the state at backup time.
        Banco.Executa("insert into PESSOAS (ID_PESSOA, NOME) values (900, 'CLIENTE DO BACKUP')")
        Backup(MsgBoxResult.Yes)
        Assert.Equal("Backup do banco de Dados efetuado com Sucesso!", Ui.Mensagens.Last())
        Assert.True(File.Exists(Arquivo))
        Assert.Equal(Arquivo, File.ReadAllText(Pasta & "frmBackup.CFG", System.Text.Encoding.Unicode))
        ' The line order is server, port, user, encrypted password, database, backup file; the
        ' password line at index 3 is the only one not compared.
        Dim Cfg() As String = File.ReadAllLines(Pasta & "WayBackupFB.cfg", System.Text.Encoding.Unicode)
        Assert.Equal({"localhost", "3050", "SYSDBA"}, Cfg.Take(3).ToArray())
        Assert.Equal({Banco.Caminho, Arquivo}, Cfg.Skip(4).ToArray())
        Banco.Executa("delete from PESSOAS where ID_PESSOA = 900")
        ' The program ends before the tool runs; this process keeps its connections, so the restore
        ' goes to another database file.
        Dim Restaurado As String = Path.Combine(Path.GetTempPath(), "branolio-restaurado.fdb")
        File.Delete(Restaurado)
        Cfg(4) = Restaurado
        File.WriteAllLines(Pasta & "WayBackupFB.cfg", Cfg, System.Text.Encoding.Unicode)
        Dim P As Process = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(Application.StartupPath, "WayBackupFB.exe") & """") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        Dim Saida As String = P.StandardOutput.ReadToEnd() & P.StandardError.ReadToEnd()
        P.WaitForExit()
        Assert.Contains("Banco de Dados restaurado com Sucesso!", Saida)
        ' Same server and credentials; only the database path is swapped for the restored file.
        Using Cn As New FbConnection(ModBranoLio.strConexao.Replace(Banco.Caminho, Restaurado))
            Cn.Open()
            Assert.Equal("CLIENTE DO BACKUP", CStr(New FbCommand("select NOME from PESSOAS where ID_PESSOA = 900", Cn).ExecuteScalar()))
        End Using
    End Sub

    <Fact>
    Public Sub NoAtTheQuestionWritesNothing()
        File.Delete(Arquivo)
        ' Both files are deleted first, so their absence afterwards shows that answering No wrote
        ' neither.
        File.Delete(Pasta & "WayBackupFB.cfg")
        Backup(MsgBoxResult.No)
        ' The confirmation is the only message: no success or error text follows a No.
        Assert.Equal({"Deseja realmente efetuar o backup?"}, Ui.Mensagens.ToArray())
        Assert.False(File.Exists(Arquivo))
        Assert.False(File.Exists(Pasta & "WayBackupFB.cfg"))
    End Sub
End Class
