Imports FirebirdSql.Data.FirebirdClient
Imports FirebirdSql.Data
Imports DalteTia

''' <summary>
''' Product maintenance form. It shows one Produtos row at a time in the "Tabela" text boxes of
''' pnDados, steps through rows by Id_Produto, inserts, updates and deletes products, lists all
''' products through Prev, and manages the Corridas rows of the current product in Grade through
''' frmCorrida.
''' </summary>
Public Class frmProdutos
    Dim Operacao As String
    ''' <summary>
    ''' Shared reader. Mostra reads whatever row the most recent Ler_Registro call left in it, so a
    ''' successful Ler_Registro must come right before Mostra.
    ''' </summary>
    Dim Dr As FbDataReader
    Dim Da As New FbDataAdapter
    Dim Cn As FbConnection
    Dim Cmd As FbCommand
    Dim Mostrando As Boolean
    ''' <summary>
    ''' Current vertical print position of the listing, in the units Prev uses. Cabecalho resets it
    ''' and cmdListagem advances it.
    ''' </summary>
    Dim Contlin As Double
    ''' <summary>
    ''' Query text shared by Carrega_Corridas and cmdExcluirCorrida. cmdGravar_Click and
    ''' cmdListagem_Click declare their own local SQL, which hides this field.
    ''' </summary>
    Dim SQL As String
    ''' <summary>
    ''' Public so another form can read or write it. This class only resets it to 0 before opening
    ''' frmCorrida, and it reloads the grid only if the value is 1 once the dialog closes.
    ''' </summary>
    Public Retorno_PoPup As Single

    ''' <summary>
    ''' Clears only WayText boxes in pnDados whose WayNameDs is "Tabela", resetting each to its
    ''' WayDefaultValue. Other controls keep their contents.
    ''' </summary>
    Private Sub Limpa_Controles()
        Dim Obj As Control
        Dim Txt As BelneRex.WayText

        For Each Obj In pnDados.Controls
            If TypeOf Obj Is BelneRex.WayText Then
                Txt = Obj
                If Txt.WayNameDs = "Tabela" Then
                    Txt.Text = Txt.WayDefaultValue
                End If
            End If
        Next
        ' Unbinds the grid before clearing it, because a DataGridView that is still bound will not
        ' let its rows be cleared.
        Grade.DataSource = Nothing
        Grade.Rows.Clear()
        ' cmdAlterarCorrida.Tag holds the selected grid row index, so a cleared grid points back
        ' to row 0.
        cmdAlterarCorrida.Tag = 0
    End Sub

    ''' <summary>
    ''' Turns on edit mode: the "Tabela" boxes become editable, only Gravar and Desfazer stay
    ''' visible, and search, navigation and the corridas panel are locked so the record cannot
    ''' change mid-edit.
    ''' </summary>
    Private Sub Inicia_Edicao()
        Dim Obj As Control
        Dim Txt As BelneRex.WayText
        For Each Obj In pnDados.Controls
            If TypeOf Obj Is BelneRex.WayText Then
                Txt = Obj
                If Txt.WayNameDs = "Tabela" Then
                    Txt.ReadOnly = False
                End If
            End If
        Next
        Me.cmdNovo.Visible = False
        Me.cmdAlterar.Visible = False
        Me.cmdExcluir.Visible = False
        Me.cmdListagem.Visible = False
        Me.cmdGravar.Visible = True
        Me.cmdDesfazer.Visible = True
        Me.cmdPrimeiro.Visible = False
        Me.cmdAnterior.Visible = False
        Me.cmdProximo.Visible = False
        Me.cmdUltimo.Visible = False
        Me.pnCorridas.Visible = False
        Me.Busca.Enabled = False
        Me.Grade.Enabled = False
    End Sub
    ''' <summary>
    ''' Reverses Inicia_Edicao. It also blanks cmdGravar.Tag so no insert ("I") or update ("A") mode
    ''' is left pending.
    ''' </summary>
    Private Sub Termina_Edicao()
        Dim Obj As Control
        Dim Txt As BelneRex.WayText
        For Each Obj In pnDados.Controls
            If TypeOf Obj Is BelneRex.WayText Then
                Txt = Obj
                If Txt.WayNameDs = "Tabela" Then
                    Txt.ReadOnly = True
                End If
            End If
        Next
        Me.cmdNovo.Visible = True
        Me.cmdAlterar.Visible = True
        Me.cmdExcluir.Visible = True
        Me.cmdListagem.Visible = True
        Me.cmdGravar.Visible = False
        Me.cmdDesfazer.Visible = False
        Me.cmdPrimeiro.Visible = True
        Me.cmdAnterior.Visible = True
        Me.cmdProximo.Visible = True
        Me.cmdUltimo.Visible = True
        Me.Busca.Enabled = True
        Me.cmdGravar.Tag = ""
        Me.pnCorridas.Visible = True
        Me.Grade.Enabled = True
        Me.Busca.Focus()
    End Sub

    Private Sub frmProdutos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Busca.Way_StringConexao = ModBranoLio.strConexao
    End Sub

    Private Sub cmdNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNovo.Click
        ' In demonstration mode the count query blocks a new product once the table already holds
        ' 5 rows.
        If Demonstracao Then
            If Ler_Registro("Select count(*) as Resultado from Produtos", Cn, Dr) Then
                If Dr.Item("Resultado") >= 5 Then
                    MsgBox("A versão de Demonstração não permite cadastrar mais que 5 registros!")
                    Exit Sub
                End If
            End If
        End If
        ' The next code is the highest Id_Produto plus one, and coalesce makes an empty table
        ' yield 1. cmdGravar_Click checks again whether the code is still free when saving.
        If Ler_Registro("Select (coalesce(max(Id_Produto),0) + 1) as Resultado from Produtos", Cn, Dr) Then
            Limpa_Controles()
            Me.txtCodigo.Text = Dr.Item("Resultado").ToString
            Me.cmdGravar.Tag = "I"
            Me.Inicia_Edicao()
            Me.txtCodigo.ReadOnly = True
            Me.txtNome.Focus()
        End If
    End Sub

    Private Sub Mostra()
        Dim Obj As Control
        Dim Txt As BelneRex.WayText
        Dim Campo As String

        ' Clears every field first, so a column that is DBNull in the new row shows the box's
        ' default value instead of the previous product's data.
        Mostrando = True
        Limpa_Controles()
        For Each Obj In pnDados.Controls
            If TypeOf Obj Is BelneRex.WayText Then
                Txt = Obj
                If Txt.WayNameDs = "Tabela" Then
                    ' Each box names its own column through WayFieldDs. Boxes with a blank field
                    ' name are skipped.
                    Campo = Txt.WayFieldDs
                    If Trim(Campo) <> "" Then
                        If Not IsDBNull(Dr.Item(Campo)) Then
                            Txt.Text = Dr.Item(Campo).ToString
                        End If
                    End If
                End If
            End If
        Next
        ' Keeps the Busca search control in step with the record on screen. cmdDesfazer_Click and
        ' navigation depend on Busca.ID holding the shown product.
        Me.Busca.ID = Me.txtCodigo.Text
        Me.Busca.Text = Me.txtNome.Text
        Carrega_Corridas()
    End Sub
    Private Sub Carrega_Corridas()
        Dim I As Integer
        Me.Grade.Rows.Clear()
        ' Loads the corridas of the product in txtCodigo, joined to Pessoas for the Fantasia name,
        ' with the highest Id_Corrida first.
        SQL = "Select C.Id_Corrida, P.Fantasia as NomePessoa, C.Corrida,"
        SQL = SQL & " C.Especificacao, C.PadraoDim"
        SQL = SQL & " from Corridas C, Pessoas P where"
        SQL = SQL & " C.Id_Produto = " & Me.txtCodigo.Text
        SQL = SQL & " and C.Id_Pessoa = P.Id_Pessoa"
        SQL = SQL & " order by Id_Corrida desc"
        I = 0
        If EfetuaConsulta(SQL, Cn, Dr) Then
            While Dr.Read
                If Me.Grade.Rows.Count < I + 1 Then
                    Me.Grade.Rows.Add(1)
                End If
                Me.Grade.Rows(I).Cells("Id_Corrida").Value = Dr.Item("Id_Corrida").ToString
                Me.Grade.Rows(I).Cells("NomePessoa").Value = Dr.Item("NomePessoa").ToString
                Me.Grade.Rows(I).Cells("Corrida").Value = Dr.Item("Corrida").ToString
                Me.Grade.Rows(I).Cells("Especificacao").Value = Dr.Item("Especificacao").ToString
                Me.Grade.Rows(I).Cells("PadraoDim").Value = Dr.Item("PadraoDim").ToString
                I = I + 1
            End While
        End If
    End Sub
    Private Sub cmdPrimeiro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrimeiro.Click
        If Ler_Registro("Select First 1 * from Produtos order by Id_Produto", Cn, Dr) Then
            Mostra()
        Else
            ' With no products at all, the fields are cleared and Busca is synced to the emptied
            ' code and name.
            Limpa_Controles()
            Me.Busca.ID = Me.txtCodigo.Text
            Me.Busca.Text = Me.txtNome.Text
        End If
    End Sub
    Private Sub cmdAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnterior.Click
        ' A blank or "0" code has no position to step back from, so it starts from the first
        ' product. Going back from the first product finds nothing and leaves the screen as it is.
        If Trim(Me.txtCodigo.Text) = "" Or Trim(txtCodigo.Text) = "0" Then
            cmdPrimeiro_Click(sender, e)
            Exit Sub
        End If
        If Ler_Registro("Select First 1 * from Produtos where Id_Produto < " & Me.txtCodigo.Text & " order by Id_Produto desc", Cn, Dr) Then
            Mostra()
        End If
    End Sub
    Private Sub cmdUltimo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUltimo.Click
        If Ler_Registro("Select First 1 * from Produtos order by Id_Produto desc", Cn, Dr) Then
            Mostra()
        Else
            Limpa_Controles()
            Me.Busca.ID = Me.txtCodigo.Text
            Me.Busca.Text = Me.txtNome.Text
        End If
    End Sub
    Private Sub cmdProximo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProximo.Click
        ' Unlike cmdAnterior, a code of "0" is used as it stands here, so Next finds the lowest
        ' Id_Produto above 0.
        If Trim(Me.txtCodigo.Text) = "" Then
            cmdPrimeiro_Click(sender, e)
            Exit Sub
        End If
        If Ler_Registro("Select First 1 * from Produtos where Id_Produto > " & Me.txtCodigo.Text & " order by Id_Produto", Cn, Dr) Then
            Mostra()
        End If
    End Sub
    Private Sub cmdGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGravar.Click
        Dim SQL As String

        ' Tag "I" means insert. If another user took the code meanwhile, the user either cancels
        ' or the code goes up by one and is checked again. For example, "12" + 1 becomes 13 by
        ' numeric conversion, then 13 is tested.
        If Me.cmdGravar.Tag = "I" Then
            While Ler_Registro("Select Nome from Produtos where Id_Produto = " & txtCodigo.Text, Cn, Dr)
                If MsgBox("Este código já foi utilizado para:" & vbCrLf & Dr.Item("Nome").ToString & vbCrLf & _
                    "Deseja gerar um novo código?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
                Me.txtCodigo.Text = Me.txtCodigo.Text + 1
            End While
        Else
            ' In update mode the row must still exist. Otherwise the update would change nothing.
            If Not Ler_Registro("Select Nome from Produtos where Id_Produto = " & txtCodigo.Text, Cn, Dr) Then
                MsgBox("Este registro foi excluido por outro operador!")
                Exit Sub
            End If
        End If

        Try
            If Cn.State = ConnectionState.Closed Then
                Cn.Open()
            End If

            ' Insert and update run in one transaction on a single command. The name goes in as
            ' the @Nome parameter, while the code is written into the text.
            Cmd = Cn.CreateCommand
            Cmd.Transaction = Cn.BeginTransaction

            If Me.cmdGravar.Tag = "I" Then
                SQL = "INSERT INTO Produtos ("
                SQL = SQL & " Id_Produto,"
                SQL = SQL & " Nome"
                SQL = SQL & " ) VALUES ("
                SQL = SQL & Me.txtCodigo.Text & ", "
                SQL = SQL & "@Nome) "
            Else
                SQL = "Update Produtos set "
                SQL = SQL & "Nome = @Nome "
                SQL = SQL & "where Id_Produto = " & Me.txtCodigo.Text
            End If
            Cmd.CommandText = SQL
            Cmd.Parameters.AddWithValue("@Nome", Me.txtNome.Text)
            Try
                Cmd.ExecuteNonQuery()
                Cmd.Transaction.Commit()
                ' Edit mode ends only after a commit succeeds. On failure the form stays editable,
                ' so the user can retry or undo.
                Call Termina_Edicao()
                Cn.Close()
                Me.Busca.ID = Me.txtCodigo.Text
                Me.Busca.Text = Me.txtNome.Text
            Catch ex As Exception
                Cmd.Transaction.Rollback()
                Cn.Close()
                MsgBox("Falha na gravação!" & vbCrLf & ex.Message)
            End Try
        Catch ex As Exception
            MsgBox("Falha na conexão com o banco de dados!" & vbCrLf & ex.Message)
        End Try
    End Sub
    Private Sub cmdAlterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAlterar.Click
        ' Value is compared with VariantType.Empty, which is 0, so an empty or zero code cannot be
        ' edited.
        If Me.txtCodigo.Value = VariantType.Empty Then Exit Sub
        Me.cmdGravar.Tag = "A"
        Call Inicia_Edicao()
        Me.txtCodigo.ReadOnly = True
        Me.txtNome.Focus()
    End Sub
    Private Sub Busca_AntesDeBuscarID(ByRef Cancel As Boolean) Handles Busca.AntesDeBuscarID
        ' Passes the typed ID through SoNumeros and falls back to 0 when nothing is left. The
        ' lookup query then always gets a number in its WHERE clause.
        Busca.ID = SoNumeros(Busca.ID)
        If Trim(Busca.ID) = "" Then
            Busca.ID = 0
        End If
    End Sub
    Private Sub Busca_AposLeitura() Handles Busca.AposLeitura
        ' Shows the product whose Id_Produto equals Busca.ID. An ID with no matching row leaves
        ' the screen unchanged.
        If Ler_Registro("Select * from Produtos where Id_Produto = " & Me.Busca.ID, Cn, Dr) Then
            Mostra()
            Busca.Focus()
        End If
    End Sub
    Private Sub cmdDesfazer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDesfazer.Click
        If MsgBox("Desfazer a operação?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Call Termina_Edicao()
        ' Redisplays the product held by Busca from the database. After an abandoned insert, that
        ' is the product shown before Novo. With no product in Busca, the typed values stay on
        ' screen but become read-only.
        If Busca.ID <> "" And Busca.ID <> "0" Then
            Busca_AposLeitura()
        End If
    End Sub
    Private Sub cmdExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcluir.Click
        If Me.txtCodigo.Value = VariantType.Empty Then Exit Sub

        ' A product referenced by any ItemCertificado row cannot be deleted.
        If Ler_Registro("Select First 1 Id_Certificado from ItemCertificado where Id_Produto = " & Me.txtCodigo.Text, Cn, Dr) Then
            MsgBox("Este produto está registrado em um ou mais certificados e não pode ser excluido!")
            Exit Sub
        End If
        If MsgBox("Desfazer realmente EXCLUIR o registro?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        Try
            If Cn.State = ConnectionState.Closed Then
                Cn.Open()
            End If

            Cmd = Cn.CreateCommand
            Cmd.Transaction = Cn.BeginTransaction
            Try
                ' Its corridas are deleted first, in the same transaction as the product, so
                ' either both deletes persist or neither does.
                Cmd.CommandText = "Delete from Corridas where Id_Produto = " & Me.txtCodigo.Text
                Cmd.ExecuteNonQuery()
                Cmd.CommandText = "Delete from Produtos where Id_Produto = " & Me.txtCodigo.Text
                Cmd.ExecuteNonQuery()
                Cmd.Transaction.Commit()
            Catch ex As Exception
                MsgBox("Falha na exclusão!" & vbCr & ex.Message)
                Cmd.Transaction.Rollback()
            End Try
            ' Whether the delete committed or rolled back, the form resets Busca and moves to the
            ' last product. Finally then closes the connection.
            Me.Busca.ID = 0
            Me.Busca.Text = ""
            cmdUltimo_Click(sender, e)
        Catch ex As Exception
            MsgBox("Falha na exclusão!" & vbCr & ex.Message)
        Finally
            Cn.Close()
        End Try
    End Sub

    Private Sub cmdListagem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdListagem.Click
        Dim SQL As String
        Dim Fim As Double

        Me.Cursor = Cursors.WaitCursor
        If Prev.Prepara = False Then
            Me.Cursor = Cursors.Default
            MsgBox("Por favor, reinicie o sistema!")
            Exit Sub
        End If
        ' Fim is the lowest position at which a row may start before the page is full.
        Fim = Prev.TamanhoPagina - 1
        SQL = "Select * from Produtos order by Nome, Id_Produto"
        If EfetuaConsulta(SQL, Cn, Dr) = False Then
            Me.Cursor = Cursors.Default
            MsgBox("Cadastro vazio!")
            Exit Sub
        End If
        ' The huge starting value forces Cabecalho before the first row. Cabecalho leaves Contlin
        ' at 2.3 (0.5+0.5+0.5+0.1+0.7). With Fim at 10, rows print at 2.3, 2.7, … 9.5, and the
        ' next row, at 9.9, opens a new page.
        Contlin = 9999999
        While Dr.Read()
            If Contlin + 0.4 >= Fim Then
                Cabecalho()
            End If
            Prev.TXT("Arial", Contlin, 0.5, 8, "E", "0", 0, 0, 0, Dr("Id_Produto").ToString)
            Prev.TXT("Arial", Contlin, 2.5, 8, "E", "0", 0, 0, 0, Dr("Nome").ToString)
            Contlin += 0.4
        End While
        Prev.Apresenta(1)
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Starts a new page and draws the header block: system name, company, timestamp, title, page
    ''' number and a shaded box with the column captions. Contlin is left just below the header.
    ''' </summary>
    Private Sub Cabecalho()
        Prev.NovaPagina()
        Contlin = 0.5
        Prev.TXT("Arial", Contlin, 0.5, 8, "E", "0", 0, 0, 0, "BranoLio")
        Prev.TXT("Arial", Contlin, 10, 10, "C", "0", 1, 0, 0, FichaEmpresa.Nome)
        Contlin += 0.5
        Prev.TXT("Arial", Contlin, 0.5, 8, "E", "0", 0, 0, 0, Now())
        Prev.TXT("Arial", Contlin, 10, 10, "C", "AZUL", 1, 0, 0, "RELAÇÃO DE PRODUTOS")
        Prev.TXT("Arial", Contlin, 20, 8, "D", "0", 0, 0, 0, "Página: " & Prev.PaginaAtual)
        Contlin += 0.5
        ' The same rectangle is drawn twice: first as a light-grey filled background, then as an
        ' outline on top of it.
        Prev.BOX(Contlin, 0.4, Contlin + 0.6, 20.1, "CINZACLARO", "BF", 1)
        Prev.BOX(Contlin, 0.4, Contlin + 0.6, 20.1, "0", "BOX", 0)
        Contlin += 0.1
        Prev.TXT("Arial", Contlin, 0.5, 8, "E", "0", 1, 0, 0, "Código")
        Prev.TXT("Arial", Contlin, 2.5, 8, "E", "0", 1, 0, 0, "Descrição do produto")
        Contlin += 0.7
    End Sub

    Private Sub Busca_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Busca.Load

    End Sub

    Private Sub cmdNovaCorrida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNovaCorrida.Click
        ' A code of "0" means no product is loaded, so no corrida can be added.
        If Me.txtCodigo.Text = "0" Then Exit Sub
        Retorno_PoPup = 0
        frmCorrida.txtCodigo.Text = 0
        frmCorrida.cmdGravar.Tag = "I"
        frmCorrida.ShowDialog()
        If Retorno_PoPup = 1 Then
            Carrega_Corridas()
        End If
        ' Clears the default frmCorrida instance so the next access creates a fresh form, not one
        ' holding this dialog's state.
        frmCorrida = Nothing
    End Sub

    Private Sub cmdAlterarCorrida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAlterarCorrida.Click
        Dim Id_Corrida As String
        If Me.Grade.Rows.Count = 0 Then Exit Sub
        If Grade.RowCount = 0 Then Exit Sub
        ' The row comes from the index Grade_RowEnter stored in cmdAlterarCorrida.Tag, not from
        ' Grade.CurrentRow.
        Id_Corrida = Grade.Rows(cmdAlterarCorrida.Tag).Cells("Id_Corrida").Value
        Retorno_PoPup = 0
        frmCorrida.Id_Corrida = Id_Corrida
        frmCorrida.ShowDialog()
        If Retorno_PoPup = 1 Then
            Carrega_Corridas()
        End If
        frmCorrida = Nothing
    End Sub

    Private Sub Grade_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grade.RowEnter
        ' Records the entered row index. The change, view and delete corrida buttons all read it
        ' from this Tag.
        Me.cmdAlterarCorrida.Tag = e.RowIndex
    End Sub

    Private Sub cmdConsultarCorrida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConsultarCorrida.Click
        If Grade.RowCount = 0 Then Exit Sub
        Dim Id_Corrida As String = Grade.Rows(cmdAlterarCorrida.Tag).Cells("Id_Corrida").Value
        frmCorrida.Id_Corrida = Id_Corrida
        ' Tag "C" opens frmCorrida in consultation mode. The form is disposed afterward, and
        ' frmMenu then this form are brought forward again.
        frmCorrida.cmdGravar.Tag = "C"
        frmCorrida.ShowDialog()
        frmCorrida.Dispose()
        frmMenu.BringToFront()
        Me.BringToFront()
    End Sub

    Private Sub cmdExcluirCorrida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcluirCorrida.Click
        Dim Id_Corrida As String
        If Me.Grade.Rows.Count = 0 Then Exit Sub
        If Grade.RowCount = 0 Then Exit Sub
        Id_Corrida = Grade.Rows(cmdAlterarCorrida.Tag).Cells("Id_Corrida").Value
        If Id_Corrida = "" Then Exit Sub

        ' A corrida referenced by any ItemCertificado row cannot be deleted.
        If Ler_Registro("Select First 1 Id_Certificado from ItemCertificado where Id_Corrida = " & Id_Corrida, Cn, Dr) Then
            MsgBox("Esta corrida está registrada em um ou mais certificados e não pode ser excluida!")
            Exit Sub
        End If
        If MsgBox("Deseja realmente excluir a corrida?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        Try
            If Cn.State = ConnectionState.Closed Then
                Cn.Open()
            End If

            ' A single-row delete runs without a transaction. The grid is reloaded before the
            ' connection is closed.
            Me.SQL = "Delete from Corridas where Id_Corrida = " & Id_Corrida
            Me.Cmd = New FbCommand(SQL, Cn)
            Cmd.ExecuteNonQuery()
            Call Carrega_Corridas()
            Cn.Close()
            Cmd.Dispose()
        Catch ex As Exception
            Cn.Close()
            MsgBox("Falha na exclusão!" & vbCr & ex.Message)
        End Try
    End Sub

    Private Sub frmProdutos_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The extra 100 keeps the separator label wider than the form at any size.
        lblSeparador.Width = Me.Width + 100
    End Sub

    Private Sub cmdBuscaProduto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuscaProduto.Click
        ' frmBuscaProduto.Tag starts as "0" and is used as a signal. Any other value after the
        ' dialog closes is treated as the chosen Id_Produto and loaded through Busca_AposLeitura.
        frmBuscaProduto.Tag = "0"
        frmBuscaProduto.Grade.Rows.Clear()
        frmBuscaProduto.txtFornecedor.ID = 0
        frmBuscaProduto.txtFornecedor.Text = "Todos os fornecedores"
        frmBuscaProduto.txtCorrida.Text = ""
        frmBuscaProduto.ShowDialog()
        If frmBuscaProduto.Tag <> "0" Then
            Me.Busca.ID = frmBuscaProduto.Tag
            Me.Busca_AposLeitura()
            Me.Focus()
        End If
    End Sub
End Class
