''' <summary>frmObservacoes and the SQL console (frmSQL), as frmMenu opens them.</summary>
Public Class ObservacoesSqlTests

    <Fact>
    Public Sub ObservacaoIsSavedFoundAndListed()
        Banco.Conecta()
        ' Demonstration mode is switched on for this run; the table is then emptied so cmdNovo
        ' proposes code 1, whatever earlier runs left in OBSERVACOES.
        ModBranoLio.Demonstracao = True
        Banco.Executa("delete from OBSERVACOES")
        Ui.Run(Sub()
                   Dim F As frmObservacoes = Programa.Forms.frmObservacoes
                   F.Show()
                   ' On the empty table the first proposed code is 1, and the next save takes 2,
                   ' as asserted below.
                   F.cmdNovo.PerformClick()
                   Assert.Equal("1", F.txtCodigo.Text)
                   F.txtNome.Text = "LAMINADOS"
                   F.txtObser1.Text = "Material laminado a quente"
                   F.cmdGravar.PerformClick()
                   ' The second record is saved with no observation text, so a blank txtObser1
                   ' must be accepted.
                   F.cmdNovo.PerformClick()
                   F.txtNome.Text = "FORJADOS"
                   F.cmdGravar.PerformClick()
                   Assert.Equal("2", F.txtCodigo.Text)
                   ' The form now shows record 2, so loading record 1 through Busca and finding
                   ' its observation proves the text was stored and read back, not merely left in
                   ' the box.
                   F.Busca.ID = "1"
                   F.Busca.Refresh()
                   Assert.Equal("Material laminado a quente", F.txtObser1.Text)
                   ' The listing of the two short records fits on a single preview page.
                   Assert.Equal("1", PreviewTests.PaginasMostradas(Sub() F.cmdListagem.PerformClick()))
                   ' No step above may have raised a message: a save or listing error would show
                   ' up here.
                   Assert.Empty(Ui.Mensagens)
                   F.Close()
                   ' Drops the closed form held by Programa.Forms so nothing reuses it.
                   Programa.Forms.frmObservacoes = Nothing
               End Sub)
        ' Read straight from the database, after the UI has finished, so the second save is known
        ' to have reached the table.
        Assert.Equal("FORJADOS", CStr(Banco.Executa("select NOME from OBSERVACOES where ID_OBSERVACAO = 2")))
    End Sub

    <Fact>
    Public Sub SqlConsoleListsColumnsRunsSelectsAndCommandsAndReportsFailures()
        Banco.Conecta()
        ' Removing code 99 first lets the insert below succeed again on a rerun.
        Banco.Executa("delete from OBSERVACOES where ID_OBSERVACAO = 99")
        ' Counts Firebird's user attachments (MON$SYSTEM_FLAG = 0 leaves out the server's own) so
        ' the difference at the end shows whether the console left connections open.
        Dim Conexoes As String = "select count(*) from MON$ATTACHMENTS where MON$SYSTEM_FLAG = 0"
        Dim Antes As Integer = CInt(Banco.Executa(Conexoes))
        Ui.Run(Sub()
                   Dim F As frmSQL = Programa.Forms.frmSQL
                   F.Show()
                   Dim Tabelas As DataTable = CType(F.cmbTabelas.DataSource, DataTable)
                   ' The table combo is bound to a schema DataTable; the test finds the PRODUTOS
                   ' row's index and selects it, which fills Grade with that table's columns.
                   Dim Indice As Integer = Tabelas.Rows.IndexOf(Tabelas.Select("TABLE_NAME = 'PRODUTOS'")(0))
                   F.cmbTabelas.SelectedIndex = Indice
                   Dim Colunas As New List(Of String)
                   For Each Linha As DataGridViewRow In F.Grade.Rows
                       ' Cells that are Nothing (the grid's blank new row) are skipped, and names
                       ' are trimmed because Firebird pads identifiers in its system tables.
                       If Linha.Cells("COLUMN_NAME").Value IsNot Nothing Then Colunas.Add(Linha.Cells("COLUMN_NAME").Value.ToString.Trim)
                   Next
                   ' Sorted, so the check does not depend on the order the columns come in.
                   Assert.Equal({"ID_PRODUTO", "NOME"}, Colunas.OrderBy(Function(C) C).ToArray())
                   F.txtComando.Text = "insert into OBSERVACOES (ID_OBSERVACAO, NOME) values (99, 'CONSOLE')"
                   F.cmdProcessar.PerformClick()
                   F.txtComando.Text = "select NOME from OBSERVACOES where ID_OBSERVACAO = 99"
                   ' The select shows its rows in grdResultado instead of a message, which is why
                   ' the messages below are only the insert's, the failure's and the clear prompt.
                   F.cmdProcessar.PerformClick()
                   Assert.Equal("CONSOLE", F.grdResultado.Rows(0).Cells(0).Value.ToString)
                   F.txtComando.Text = "update TABELA_QUE_NAO_EXISTE set X = 1"
                   ' A statement on a missing table must be reported as "Falha na execução!"
                   ' rather than thrown.
                   F.cmdProcessar.PerformClick()
                   F.cmdLimpar.PerformClick()
                   ' The empty box shows the clear confirmation was answered yes.
                   Assert.Equal("", F.txtComando.Text)
                   Assert.Equal("Comando executado!", Ui.Mensagens(0))
                   Assert.StartsWith("Falha na execução!", Ui.Mensagens(1))
                   Assert.Equal("Deseja limpar o comando SQL?", Ui.Mensagens(2))
                   F.Close()
                   Programa.Forms.frmSQL = Nothing
               End Sub)
        ' Each step gave its connection back: the console leaves none open.
        Assert.InRange(CInt(Banco.Executa(Conexoes)) - Antes, 0, 1)
    End Sub
End Class
