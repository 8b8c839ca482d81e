Imports System.Reflection

''' <summary>The rules of WayText and GaltaDex that the registers rest on.</summary>
Public Class ControlsTests

    ''' <summary>
    ''' Raises the protected OnKeyPress through reflection, as if C were typed, and returns Handled;
    ''' True means WayText rejected the character.
    ''' </summary>
    Private Shared Function Tecla(ByVal W As BelneRex.WayText, ByVal C As Char) As Boolean
        Dim E As New KeyPressEventArgs(C)
        W.GetType.GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(W, {E})
        Return E.Handled
    End Function

    <Fact>
    Public Sub WayTextFormatsEachTypeAndFiltersWhatIsTyped()
        Ui.Run(Sub()
                   Dim W As New BelneRex.WayText
                   W.DataType = BelneRex.WayText.TipoCampo.Data
                   W.TextFormat = "00/00/0000"
                   ' Eight digits fill the 00/00/0000 mask directly.
                   W.Text = "14122026"
                   Assert.Equal("14/12/2026", W.Text)
                   ' Six digits with a two-digit year become 2026, the same date as above.
                   W.Text = "141226"
                   Assert.Equal("14/12/2026", W.Text)
                   ' In a date field, a letter is rejected and a digit is accepted.
                   Assert.True(Tecla(W, "a"c))
                   Assert.False(Tecla(W, "7"c))
                   W.DataType = BelneRex.WayText.TipoCampo.Inteiro
                   W.TextFormat = "#,##0"
                   W.Text = "-1234"
                   ' Compared with VB Format under the same culture, so the machine's group
                   ' separator does not matter.
                   Assert.Equal(Format(-1234, "#,##0"), W.Text)
                   Assert.True(Tecla(W, "x"c))
                   ' One minus sign only.
                   Assert.True(Tecla(W, "-"c))
                   W.DataType = BelneRex.WayText.TipoCampo.Texto
                   W.TextFormat = "000-000"
                   ' In a Texto field the mask applies when the digits fit it: 123456 becomes
                   ' 123-456, while ABC stays as typed and letters may be typed.
                   W.Text = "123456"
                   Assert.Equal("123-456", W.Text)
                   W.Text = "ABC"
                   Assert.Equal("ABC", W.Text)
                   Assert.False(Tecla(W, "x"c))
                   W.TextFormat = ""
                   W.WayDefaultValue = "0"
                   W.Text = ""
                   ' WayDefaultValue is applied when the box loses focus, so OnLostFocus is
                   ' invoked directly on the empty box.
                   W.GetType.GetMethod("OnLostFocus", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(W, {EventArgs.Empty})
                   Assert.Equal("0", W.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub WayTextValueIsTheValueOfItsType()
        Ui.Run(Sub()
                   Dim W As New BelneRex.WayText
                   W.DataType = BelneRex.WayText.TipoCampo.Data
                   ' The text is written in the current culture's formats, and Value gives back a
                   ' Date, a Decimal or a String according to DataType.
                   W.Text = New Date(2026, 12, 15).ToShortDateString
                   Assert.Equal(New Date(2026, 12, 15), W.Value)
                   W.DataType = BelneRex.WayText.TipoCampo.Moeda
                   W.Text = 1234.56D.ToString
                   Assert.Equal(1234.56D, W.Value)
                   W.DataType = BelneRex.WayText.TipoCampo.Texto
                   W.Text = "ABC"
                   Assert.Equal("ABC", W.Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub GaltaDexSubstitutesAndFindsOneNoneOrByDescription()
        Banco.Conecta()
        Banco.Executa("delete from CERTIFICADOS")
        Banco.Executa("delete from CORRIDAS")
        Banco.Executa("delete from PESSOAS")
        ' Of the two clients, only the first has a FANTASIA starting with AG; the second's name
        ' holds a quote, written doubled in SQL.
        Banco.Executa("insert into PESSOAS (ID_PESSOA, NOME, FANTASIA) values (1, 'AGUAS CLARAS', 'AGUAS')")
        Banco.Executa("insert into PESSOAS (ID_PESSOA, NOME, FANTASIA) values (2, 'D''AGUA LTDA', 'DAGUA')")
        Ui.Run(Sub()
                   Dim F As New Form
                   ' txtFiltro sits on the same form as G, and #(txtFiltro.Text) in the SQL is
                   ' filled from it, so AG becomes the required FANTASIA prefix.
                   Dim Filtro As New TextBox With {.Name = "txtFiltro", .Text = "AG"}
                   Dim G As New DalteTia.GaltaDex
                   F.Controls.Add(Filtro)
                   F.Controls.Add(G)
                   F.Show()
                   G.TipoConexao = DalteTia.GaltaDex.TipoBancoDados.FireBird
                   G.Way_StringConexao = ModBranoLio.strConexao
                   G.Way_NomeID = "Id_Pessoa"
                   G.Way_NomeDescricao = "Nome"
                   G.Way_SQLBuscarID = "Select Id_Pessoa, Nome from Pessoas where Id_Pessoa = #ID and Fantasia like '#(txtFiltro.Text)%'"
                   ' #DESCRICAO is followed by %, so the description search is a prefix match on
                   ' Nome.
                   G.Way_SQLBuscarDescricao = "Select Id_Pessoa, Nome from Pessoas where Nome like '#DESCRICAO%'"
                   Dim Lidos As Integer = 0
                   ' Counts AposLeitura events, which are raised only when a search reads a
                   ' record.
                   AddHandler G.AposLeitura, Sub() Lidos += 1
                   G.ID = "1"
                   G.Refresh()
                   Assert.Equal("AGUAS CLARAS", G.Descricao)
                   Assert.True(G.Valido)
                   ' The filter from the form's own control leaves nothing for code 2.
                   G.ID = "2"
                   G.Refresh()
                   ' Code 2's FANTASIA, DAGUA, does not start with AG, so the query returns no
                   ' row, AposLeitura is not raised and Lidos stays at 1.
                   Assert.Equal(0, G.Ds.Tables(0).Rows.Count)
                   Assert.Equal(1, Lidos)
                   ' A quote in the description is kept inside the SQL literal.
                   GetType(DalteTia.GaltaDex).GetMethod("Buscar_Descricao", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(G, {"D'AGUA", True})
                   ' Buscar_Descricao is private and was called through reflection. The pattern
                   ' D'AGUA% fits only D'AGUA LTDA, so its record was read directly and Lidos
                   ' reached 2.
                   Assert.Equal("2", G.ID)
                   Assert.Equal("D'AGUA LTDA", G.Descricao)
                   Assert.Equal("2", G.Fields("Id_Pessoa"))
                   Assert.Equal(2, Lidos)
                   Assert.Empty(Ui.Mensagens)
                   ' Both names match and the browse is closed without a choice: no record is valid.
                   Ui.QuandoAbrir("frmBrowse", Sub(B) B.Close())
                   ' An empty description makes the pattern %, which matches both names, so
                   ' frmBrowse opens. Closing it without a choice leaves the private Ws_Valido
                   ' False.
                   GetType(DalteTia.GaltaDex).GetMethod("Buscar_Descricao", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(G, {"", False})
                   Assert.False(CBool(GetType(DalteTia.GaltaDex).GetField("Ws_Valido", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(G)))
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub GaltaDexSearchesAfterACancelledSearchAndStopsAtAFailedQuery()
        Banco.Conecta()
        Banco.Executa("delete from CERTIFICADOS")
        Banco.Executa("delete from CORRIDAS")
        Banco.Executa("delete from PESSOAS")
        Banco.Executa("insert into PESSOAS (ID_PESSOA, NOME, FANTASIA) values (1, 'AGUAS CLARAS', 'AGUAS')")
        Ui.Run(Sub()
                   Dim G As New DalteTia.GaltaDex
                   G.TipoConexao = DalteTia.GaltaDex.TipoBancoDados.FireBird
                   G.Way_StringConexao = ModBranoLio.strConexao
                   G.Way_NomeDescricao = "Nome"
                   G.Way_SQLBuscarID = "Select Id_Pessoa, Nome from Pessoas where Id_Pessoa = #ID"
                   ' Code 0 is cancelled, as the search forms do; the next code is searched.
                   AddHandler G.AntesDeBuscarID, Sub(ByRef Cancela As Boolean) If G.ID = "0" Then Cancela = True
                   ' The handler reads G.ID at the moment of each search, so it cancels code 0 and
                   ' lets code 1 through.
                   G.ID = "0"
                   G.Refresh()
                   G.ID = "1"
                   G.Refresh()
                   ' Cancelling code 0 does not stop the later search for code 1.
                   Assert.Equal("AGUAS CLARAS", G.Descricao)
                   ' A query that fails on first use is reported, and nothing is read.
                   Dim Falha As New DalteTia.GaltaDex
                   Falha.TipoConexao = DalteTia.GaltaDex.TipoBancoDados.FireBird
                   ' Same server, but a database file that does not exist, so the first query
                   ' fails.
                   Falha.Way_StringConexao = ModBranoLio.strConexao.Replace(Banco.Caminho, "/tmp/inexistente.fdb")
                   Falha.Way_SQLBuscarID = G.Way_SQLBuscarID
                   Falha.ID = "1"
                   Falha.Refresh()
                   ' Exactly one message, starting with "Falha na consulta!", and Descricao stays
                   ' empty.
                   Assert.StartsWith("Falha na consulta!", Assert.Single(Ui.Mensagens))
                   Assert.Equal("", Falha.Descricao)
               End Sub)
    End Sub

    <Fact>
    Public Sub BrowseQueriesOnceAndPicksNoRowWithoutCode()
        Banco.Conecta()
        Ui.Run(Sub()
                   Dim Privado = BindingFlags.NonPublic Or BindingFlags.Instance
                   Dim B As New DalteTia.frmBrowse
                   B.Ws_TipoConexao = DalteTia.frmBrowse.TipoBancoDados.FireBird
                   ' The browse connects to a database file that does not exist, so its query
                   ' fails and shows a message.
                   B.strConexao = ModBranoLio.strConexao.Replace(Banco.Caminho, "/tmp/inexistente.fdb")
                   B.SQL = "Select Id_Pessoa, Nome from Pessoas"
                   B.Show()
                   ' Closing the failure message gives the window the focus back: no second query.
                   B.GetType.GetMethod("OnActivated", Privado).Invoke(B, {EventArgs.Empty})
                   ' Activated a second time, as when the failure box closes; the single message
                   ' shows that only the first activation queried.
                   B.GetType.GetMethod("OnActivated", Privado).Invoke(B, {EventArgs.Empty})
                   Assert.Single(Ui.Mensagens)
                   Dim Tabela As New DataTable
                   Tabela.Columns.Add("Id_Pessoa", GetType(Integer))
                   ' A row whose Id_Pessoa is DBNull stands for a row without a code.
                   Tabela.Rows.Add(DBNull.Value)
                   Dim Grade As DataGridView = CType(B.Controls.Find("Grade", True)(0), DataGridView)
                   Grade.DataSource = Tabela
                   ' Double-clicking that row picks nothing, so the browse stays open.
                   Grade.GetType.GetMethod("OnCellDoubleClick", Privado).Invoke(Grade, {New DataGridViewCellEventArgs(0, 0)})
                   Assert.True(B.Visible)
                   B.Close()
               End Sub)
    End Sub
End Class
