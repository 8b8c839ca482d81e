''' <summary>
''' Maintains the Pessoas table from one form: it browses records by Id_Pessoa, looks one up through
''' the Busca control, inserts or updates through a parameterised Firebird command, deletes a row
''' when no Certificados or Corridas rows refer to it, and prints a paged listing. Navigation and
''' lookup handlers fill Dr through Ler_Registro and then call Mostra, which copies columns into the
''' panel's WayText fields. Inicia_Edicao and Termina_Edicao bracket every edit, and cmdGravar.Tag
''' carries the pending operation ("I" insert, "A" alter) from cmdNovo or cmdAlterar to cmdGravar.
''' The listing and Cabecalho share Contlin to track the print position across pages.
''' </summary>
Public Class frmClientes
    Dim Operacao As String
    Dim Da As New FirebirdSql.Data.FirebirdClient.FbDataAdapter
    Dim Dr As FirebirdSql.Data.FirebirdClient.FbDataReader
    Dim Cn As FirebirdSql.Data.FirebirdClient.FbConnection
    Dim Cmd As FirebirdSql.Data.FirebirdClient.FbCommand
    Dim Mostrando As Boolean
    ''' <summary>
    ''' Vertical print position on the current listing page; Cabecalho resets it to 0.5, and each
    ''' detail row advances it by 0.4, or by 0.6 after a record's last row.
    ''' </summary>
    Dim Contlin As Double
    ''' <summary>
    ''' Turns typed text into a numeric literal before it is joined into SQL: anything Long.TryParse
    ''' accepts is written back in invariant form, and anything else becomes the keyword NULL. For
    ''' example, " 42 " gives 42 and "4a" gives NULL, and a comparison with NULL matches no row, so
    ''' such lookups simply find nothing.
    ''' </summary>
    Private Function IdConsulta(ByVal Valor As String) As String
        Dim Id As Long
        If Long.TryParse(Valor, Id) Then
            Return Id.ToString(System.Globalization.CultureInfo.InvariantCulture)
        End If
        Return "NULL"
    End Function
    ''' <summary>
    ''' Resets only the direct children of pnDados that are WayText controls bound to the "Tabela"
    ''' dataset, giving each its configured default; nested containers are not walked. It then
    ''' restores the defaults of legal entity with no role flags.
    ''' </summary>
    Private Sub Limpa_Controles()
        Dim Tmp As Control
        Dim Ctrl As BelneRex.WayText
        For Each Tmp In pnDados.Controls
            If TypeOf Tmp Is BelneRex.WayText Then
                Ctrl = Tmp
                If Ctrl.WayNameDs = "Tabela" Then
                    Ctrl.Text = Ctrl.WayDefaultValue
                End If
            End If
        Next
        optJuridica.Checked = True
        chkCliente.Checked = False
        chkFornecedor.Checked = False
    End Sub
    ''' <summary>
    ''' Unlocks the bound fields and shows only Gravar and Desfazer; navigation and Busca are
    ''' switched off, so nothing can load another record over the one being edited.
    ''' </summary>
    Private Sub Inicia_Edicao()
        Dim Tmp As Control
        Dim Ctrl As BelneRex.WayText
        For Each Tmp In pnDados.Controls
            If TypeOf Tmp Is BelneRex.WayText Then
                Ctrl = Tmp
                If Ctrl.WayNameDs = "Tabela" Then
                    Ctrl.ReadOnly = False
                End If
            End If
        Next
        cmdNovo.Visible = False
        cmdAlterar.Visible = False
        cmdExcluir.Visible = False
        cmdListagem.Visible = False
        cmdGravar.Visible = True
        cmdDesfazer.Visible = True
        cmdPrimeiro.Visible = False
        cmdAnterior.Visible = False
        cmdProximo.Visible = False
        cmdUltimo.Visible = False
        optFisica.Enabled = True
        optJuridica.Enabled = True
        pnAtuacao.Enabled = True
        Busca.Enabled = False
    End Sub
    ''' <summary>
    ''' Undoes Inicia_Edicao and clears cmdGravar.Tag, so no insert or alter mode survives into the
    ''' next edit; focus returns to Busca.
    ''' </summary>
    Private Sub Termina_Edicao()
        Dim Tmp As Control
        Dim Ctrl As BelneRex.WayText
        For Each Tmp In pnDados.Controls
            If TypeOf Tmp Is BelneRex.WayText Then
                Ctrl = Tmp
                If Ctrl.WayNameDs = "Tabela" Then
                    Ctrl.ReadOnly = True
                End If
            End If
        Next
        cmdNovo.Visible = True
        cmdAlterar.Visible = True
        cmdExcluir.Visible = True
        cmdListagem.Visible = True
        cmdGravar.Visible = False
        cmdDesfazer.Visible = False
        cmdPrimeiro.Visible = True
        cmdAnterior.Visible = True
        cmdProximo.Visible = True
        cmdUltimo.Visible = True
        optFisica.Enabled = False
        optJuridica.Enabled = False
        pnAtuacao.Enabled = False
        Busca.Enabled = True
        cmdGravar.Tag = ""
        Busca.Focus()
    End Sub
    Private Sub frmClientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Busca runs its own lookups, so it needs the global connection string before the user can
        ' search.
        Busca.Way_StringConexao = strConexao
    End Sub
    Private Sub cmdNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNovo.Click
        ' In demonstration mode the count check stops a sixth row before any field is cleared;
        ' with 5 rows already stored the message appears and the form stays as it was.
        If Demonstracao Then
            If Ler_Registro("Select count(*) as Resultado from Pessoas", Cn, Dr) Then
                If Dr("Resultado") >= 5 Then
                    MsgBox("A versão de Demonstração não permite cadastrar mais que 5 registros!", MsgBoxStyle.OkOnly)
                    Return
                End If
            End If
        End If
        ' The new code is only a proposal of MAX(Id_Pessoa)+1; cmdGravar checks it again before
        ' inserting and offers to move past any code that is taken.
        If Ler_Registro("Select max(Id_Pessoa) as Resultado from Pessoas", Cn, Dr) Then
            Call Limpa_Controles()
            If IsDBNull(Dr("Resultado").ToString) Then
                txtCodigo.Text = 1
            Else
                ' An empty table gives a NULL maximum, which ToString turns into an empty string,
                ' so numbering starts at 1; otherwise a maximum of 41 gives 42.
                If Dr("Resultado").ToString = "" Then
                    txtCodigo.Text = "1"
                Else
                    txtCodigo.Text = (Dr("Resultado") + 1).ToString
                End If
            End If
            ' Marks the save as an insert; cmdGravar builds an INSERT only for this tag.
            cmdGravar.Tag = "I"
            Call Inicia_Edicao()
            ' Set after Inicia_Edicao so the code stays locked even if it is one of the bound
            ' fields that call unlocked.
            txtCodigo.ReadOnly = True
            txtNome.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Expects Dr to sit on a Pessoas row. The fields are cleared first, so a control whose
    ''' WayFieldDs is blank keeps its default instead of the previous record's text. Any FisJur
    ''' other than "J", including a null, shows as an individual, and a role box is checked only
    ''' when its column is "1".
    ''' </summary>
    Private Sub Mostra()
        Mostrando = True
        Call Limpa_Controles()
        Dim Tmp As Control
        Dim Ctrl As BelneRex.WayText
        Dim XField As String
        For Each Tmp In pnDados.Controls
            If TypeOf Tmp Is BelneRex.WayText Then
                Ctrl = Tmp
                If Ctrl.WayNameDs = "Tabela" Then
                    XField = Ctrl.WayFieldDs
                    If Trim(XField) <> "" Then
                        If Not IsDBNull(Dr(XField).ToString) Then
                            Ctrl.Text = Dr(XField).ToString
                        End If
                    End If
                End If
            End If
        Next
        If Dr("FisJur").ToString = "J" Then
            optJuridica.Checked = True
        Else
            optFisica.Checked = True
        End If
        chkCliente.Checked = (Dr("Cliente").ToString = "1")
        chkFornecedor.Checked = (Dr("Fornecedor").ToString = "1")
        ' Keeps Busca in step with the displayed record; cmdDesfazer reloads from Busca.ID.
        Busca.ID = txtCodigo.Text
        Busca.Text = txtFantasia.Text
    End Sub
    Private Sub cmdPrimeiro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrimeiro.Click
        ' Shows the lowest Id_Pessoa. When no row comes back, the form is cleared and Busca takes
        ' the cleared code and name.
        If Ler_Registro("Select first 1 * from Pessoas order by Id_Pessoa", Cn, Dr) Then
            Call Mostra()
        Else
            Call Limpa_Controles()
            Busca.ID = txtCodigo.Text
            Busca.Text = txtNome.Text
        End If
    End Sub
    Private Sub cmdAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnterior.Click
        ' With no current record, or code 0, "previous" falls back to the first record.
        If Trim(txtCodigo.Text) = "" Or Trim(txtCodigo.Text) = "0" Then
            Call cmdPrimeiro_Click(sender, e)
            Exit Sub
        End If
        ' Takes the nearest lower code: at 10 with rows 3, 7 and 12 it shows 7. At the first
        ' record nothing is found and the form is left unchanged.
        If Ler_Registro("Select first 1 * from Pessoas where Id_Pessoa < " + IdConsulta(txtCodigo.Text) + " order by Id_Pessoa desc", Cn, Dr) Then
            Call Mostra()
        End If
    End Sub
    Private Sub cmdUltimo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUltimo.Click
        ' Shows the highest Id_Pessoa; an empty table clears the form, as in cmdPrimeiro_Click.
        If Ler_Registro("Select first 1 * from Pessoas order by Id_Pessoa desc", Cn, Dr) Then
            Call Mostra()
        Else
            Call Limpa_Controles()
            Busca.ID = txtCodigo.Text
            Busca.Text = txtFantasia.Text
        End If
    End Sub
    Private Sub cmdProximo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProximo.Click
        ' With no current record, "next" starts from the first one.
        If Trim(txtCodigo.Text) = "" Then
            Call cmdPrimeiro_Click(sender, e)
            Exit Sub
        End If
        ' Takes the nearest higher code; at the last record nothing changes.
        If Ler_Registro("Select first 1 * from Pessoas where Id_Pessoa > " + IdConsulta(txtCodigo.Text) + " order by Id_Pessoa", Cn, Dr) Then
            Call Mostra()
        End If
    End Sub
    ''' <summary>
    ''' Validates, checks that the code is free (insert) or that the row still exists (update), then
    ''' writes in one transaction. Name and fantasy name are required. The document number is
    ''' checked only when filled in, as a CPF for an individual or a CNPJ for a legal entity.
    ''' </summary>
    Private Sub cmdGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGravar.Click
        Dim XCmdString As String
        If Trim(txtNome.Text) = "" Then
            MsgBox("Preencha o campo Nome!")
            Exit Sub
        End If
        If Trim(txtFantasia.Text) = "" Then
            MsgBox("Preencha o campo Nome Fantasia / Apelido!")
            Exit Sub
        End If
        If Trim(txtCNPJ.Text) <> "" Then
            If optFisica.Checked = True Then
                If Not TestaCPF(txtCNPJ.Text) Then
                    MsgBox("CPF Inválido!")
                    Exit Sub
                End If
            End If
            If optJuridica.Checked = True Then
                If Not TestaCGC(txtCNPJ.Text) Then
                    MsgBox("CNPJ Inválido!")
                    Exit Sub
                End If
            End If
        End If
        If cmdGravar.Tag = "I" Then
            ' Each pass re-reads with the current code. If codes 18 and 19 are both taken, two Yes
            ' answers move 18 to 20. No abandons the save and leaves the form in edit mode.
            Do While Ler_Registro("Select Nome from Pessoas where Id_Pessoa = " + IdConsulta(txtCodigo.Text), Cn, Dr)
                If MsgBox("Este código já foi utilizado para:" + Chr(13) + Chr(10) + Dr("Nome").ToString + Chr(13) + Chr(10) + "Deseja gerar um novo código?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
                    Exit Sub
                Else
                    txtCodigo.Text = (CDbl(txtCodigo.Text) + 1).ToString
                End If
            Loop
        Else
            ' Any tag other than "I" is treated as an update, which needs the row to still exist;
            ' an UPDATE that matches no row would otherwise end without error and without saving
            ' anything.
            If Not Ler_Registro("Select Nome from Pessoas where Id_Pessoa = " + IdConsulta(txtCodigo.Text), Cn, Dr) Then
                MsgBox("Este registro foi excluido por outro operador!")
                Exit Sub
            End If
        End If
        Try
            ' Opened only if closed, so a connection that is already open is reused.
            If Cn.State = ConnectionState.Closed Then
                Cn.Open()
            End If
            Cmd = Cn.CreateCommand()
            ' The statement runs inside this transaction; the inner Try commits it on success and
            ' rolls it back on any failure of the statement.
            Cmd.Transaction = Cn.BeginTransaction()
            If cmdGravar.Tag = "I" Then
                XCmdString = "INSERT INTO Pessoas ("
                XCmdString = XCmdString & " Id_Pessoa,"
                XCmdString = XCmdString & " Nome,"
                XCmdString = XCmdString & " Fantasia,"
                XCmdString = XCmdString & " FisJur,"
                XCmdString = XCmdString & " Cliente,"
                XCmdString = XCmdString & " Fornecedor,"
                XCmdString = XCmdString & " CNPJ,"
                XCmdString = XCmdString & " Inscricao,"
                XCmdString = XCmdString & " Cep,"
                XCmdString = XCmdString & " TipoLog,"
                XCmdString = XCmdString & " Logradouro,"
                XCmdString = XCmdString & " Numero,"
                XCmdString = XCmdString & " Complemento,"
                XCmdString = XCmdString & " Bairro,"
                XCmdString = XCmdString & " Cidade,"
                XCmdString = XCmdString & " Estado,"
                XCmdString = XCmdString & " Telefone,"
                XCmdString = XCmdString & " Fax,"
                XCmdString = XCmdString & " Contato,"
                XCmdString = XCmdString & " Email,"
                XCmdString = XCmdString & " Site,"
                XCmdString = XCmdString & " Observacoes"
                XCmdString = XCmdString & " ) VALUES ("
                XCmdString = XCmdString & "@Id_Pessoa, "
                XCmdString = XCmdString & "@Nome, "
                XCmdString = XCmdString & "@Fantasia, "
                ' Person type and both role flags are written as literals chosen from the
                ' controls, so they are not among the parameters added below.
                If optJuridica.Checked = True Then
                    XCmdString = XCmdString & "'J', "
                Else
                    XCmdString = XCmdString & "'F', "
                End If
                If chkCliente.Checked = True Then
                    XCmdString = XCmdString & "'1', "
                Else
                    XCmdString = XCmdString & "'0', "
                End If
                If chkFornecedor.Checked = True Then
                    XCmdString = XCmdString & "'1', "
                Else
                    XCmdString = XCmdString & "'0', "
                End If
                XCmdString = XCmdString & "@CNPJ, "
                XCmdString = XCmdString & "@Inscricao, "
                XCmdString = XCmdString & "@Cep, "
                XCmdString = XCmdString & "@TipoLog, "
                XCmdString = XCmdString & "@Logradouro, "
                XCmdString = XCmdString & "@Numero, "
                XCmdString = XCmdString & "@Complemento, "
                XCmdString = XCmdString & "@Bairro, "
                XCmdString = XCmdString & "@Cidade, "
                XCmdString = XCmdString & "@Estado, "
                XCmdString = XCmdString & "@Telefone, "
                XCmdString = XCmdString & "@Fax, "
                XCmdString = XCmdString & "@Contato, "
                XCmdString = XCmdString & "@Email, "
                XCmdString = XCmdString & "@Site,"
                XCmdString = XCmdString & "@Observacoes)"
            Else
                ' Every column except Id_Pessoa is rewritten; the key only selects the row and
                ' cannot change.
                XCmdString = "Update Pessoas set "
                XCmdString = XCmdString & "Nome = @Nome, "
                XCmdString = XCmdString & "Fantasia = @Fantasia, "
                If optJuridica.Checked = True Then
                    XCmdString = XCmdString & "Fisjur = 'J', "
                Else
                    XCmdString = XCmdString & "Fisjur = 'F', "
                End If
                If chkCliente.Checked = True Then
                    XCmdString = XCmdString & "Cliente = '1', "
                Else
                    XCmdString = XCmdString & "Cliente = '0', "
                End If
                If chkFornecedor.Checked = True Then
                    XCmdString = XCmdString & "Fornecedor = '1', "
                Else
                    XCmdString = XCmdString & "Fornecedor = '0', "
                End If
                XCmdString = XCmdString & "Cnpj = @CNPJ, "
                XCmdString = XCmdString & "Inscricao = @Inscricao, "
                XCmdString = XCmdString & "Cep = @Cep, "
                XCmdString = XCmdString & "TipoLog = @TipoLog, "
                XCmdString = XCmdString & "Logradouro = @Logradouro, "
                XCmdString = XCmdString & "Numero = @Numero, "
                XCmdString = XCmdString & "Complemento = @Complemento, "
                XCmdString = XCmdString & "Bairro = @Bairro, "
                XCmdString = XCmdString & "Cidade = @Cidade, "
                XCmdString = XCmdString & "Estado = @Estado, "
                XCmdString = XCmdString & "Telefone = @Telefone, "
                XCmdString = XCmdString & "Fax = @Fax, "
                XCmdString = XCmdString & "Contato = @Contato, "
                XCmdString = XCmdString & "Email = @Email, "
                XCmdString = XCmdString & "Site = @Site, "
                XCmdString = XCmdString & "Observacoes = @Observacoes "
                XCmdString = XCmdString & "where Id_Pessoa = @Id_Pessoa"
            End If
            Cmd.CommandText = XCmdString
            ' The same nineteen parameters serve both statements, matched to the placeholders by
            ' name; the update uses @Id_Pessoa in its WHERE clause.
            Cmd.Parameters.AddWithValue("@Id_Pessoa", txtCodigo.Text)
            Cmd.Parameters.AddWithValue("@Nome", txtNome.Text)
            Cmd.Parameters.AddWithValue("@Fantasia", txtFantasia.Text)
            Cmd.Parameters.AddWithValue("@CNPJ", txtCNPJ.Text)
            Cmd.Parameters.AddWithValue("@Inscricao", txtInscricao.Text)
            Cmd.Parameters.AddWithValue("@Cep", txtCep.Text)
            Cmd.Parameters.AddWithValue("@TipoLog", txtTipoLog.Text)
            Cmd.Parameters.AddWithValue("@Logradouro", txtLogradouro.Text)
            Cmd.Parameters.AddWithValue("@Numero", txtNumero.Text)
            Cmd.Parameters.AddWithValue("@Complemento", txtComplemento.Text)
            Cmd.Parameters.AddWithValue("@Bairro", txtBairro.Text)
            Cmd.Parameters.AddWithValue("@Cidade", txtCidade.Text)
            Cmd.Parameters.AddWithValue("@Estado", txtEstado.Text)
            Cmd.Parameters.AddWithValue("@Telefone", txtTelefone.Text)
            Cmd.Parameters.AddWithValue("@Fax", txtFax.Text)
            Cmd.Parameters.AddWithValue("@Contato", txtContato.Text)
            Cmd.Parameters.AddWithValue("@Email", txtEmail.Text)
            Cmd.Parameters.AddWithValue("@Site", txtSite.Text)
            Cmd.Parameters.AddWithValue("@Observacoes", txtObservacoes.Text)
            Try
                Cmd.ExecuteNonQuery()
                Cmd.Transaction.Commit()
                ' Edit mode ends only after the commit; on a failure the typed data stays on
                ' screen, so the user can retry or undo.
                Call Termina_Edicao()
                Cn.Close()
                ' Busca is updated only after a successful save, so Desfazer and lookups point at
                ' the stored row.
                Busca.ID = txtCodigo.Text
                Busca.Text = txtFantasia.Text
            Catch ex As Exception
                Cmd.Transaction.Rollback()
                Cn.Close()
                MsgBox("Falha na gravação!" + Chr(13) + Chr(10) + ex.Message)
            End Try
        Catch ex2 As Exception
            ' Catches failures outside the statement itself, mainly opening the connection or
            ' starting the transaction.
            MsgBox("Falha na conexão com o banco de dados!" + Chr(13) + Chr(10) + ex2.Message)
        End Try
    End Sub
    Private Sub cmdAlterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAlterar.Click
        ' With no code on screen there is no record to alter.
        If txtCodigo.Value = Nothing Then
            Exit Sub
        End If
        ' The "A" tag sends cmdGravar down the update path, which first checks that the row still
        ' exists.
        cmdGravar.Tag = "A"
        Call Inicia_Edicao()
        txtCodigo.ReadOnly = True
        txtNome.Focus()
    End Sub
    Private Sub Busca_AntesDeBuscarID(ByRef Cancel As Boolean) Handles Busca.AntesDeBuscarID
        ' The typed ID goes through SoNumeros, and an empty result becomes 0, so the lookup never
        ' runs on blank text; Cancel is never set here.
        Busca.ID = SoNumeros(Busca.ID)
        If Trim(Busca.ID) = "" Then
            Busca.ID = 0
        End If
    End Sub
    Private Sub Busca_AposLeitura() Handles Busca.AposLeitura
        ' Reloads the full row for Busca.ID; cmdDesfazer also calls this to restore the stored
        ' values.
        If Ler_Registro("Select * from Pessoas where Id_Pessoa = " + IdConsulta(Busca.ID), Cn, Dr) Then
            Call Mostra()
            Busca.Focus()
        End If
    End Sub
    Private Sub txtCNPJ_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCNPJ.LostFocus
        ' Reformatting on leaving the field means cmdGravar validates the formatted text.
        txtCNPJ.Text = FormataDocumento(txtCNPJ.Text)
    End Sub
    ''' <summary>
    ''' Relabels the fields for a legal entity; the handler does not test Checked, so it runs on
    ''' every change of this option.
    ''' </summary>
    Private Sub optJuridica_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optJuridica.CheckedChanged
        lblNome.Text = "Razão social"
        lblFantasia.Text = "Nome Fantasia"
        lblCNPJ.Text = "CNPJ"
        lblInscricao.Text = "Insc.Estadual"
    End Sub
    ''' <summary>
    ''' Relabels the fields for an individual, with the same untested Checked as the handler above.
    ''' </summary>
    Private Sub optFisica_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optFisica.CheckedChanged
        lblNome.Text = "Nome"
        lblFantasia.Text = "Apelido"
        lblCNPJ.Text = "CPF"
        lblInscricao.Text = "R.G."
    End Sub
    Private Sub cmdDesfazer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDesfazer.Click
        ' Any answer except No discards the edit. The last record shown through Busca is then
        ' reloaded, so edited fields return to their stored values; after an abandoned insert, the
        ' record shown before it returns.
        If MsgBox("Desfazer a operação?", MsgBoxStyle.YesNo) <> MsgBoxResult.No Then
            Call Termina_Edicao()
            If (Busca.ID <> "") And (Busca.ID <> "0") Then
                Call Busca_AposLeitura()
            End If
        End If
    End Sub
    Private Sub cmdExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcluir.Click
        ' Deletion needs a displayed record, and it is refused while Certificados or Corridas rows
        ' refer to it.
        If txtCodigo.Value = Nothing Then
            Exit Sub
        End If
        If Ler_Registro("Select Count(*) as Retorno from Certificados where Id_Pessoa = " + IdConsulta(txtCodigo.Text), Cn, Dr) Then
            If Dr("Retorno") > 0 Then
                MsgBox("Este cliente está registrado em um ou mais certificados e não pode ser excluido!")
                Exit Sub
            End If
            If Ler_Registro("Select Count(*) as Retorno from Corridas where Id_Pessoa = " + IdConsulta(txtCodigo.Text), Cn, Dr) Then
                If Dr("Retorno") > 0 Then
                    MsgBox("Este fornecedor possui uma ou mais corridas e não pode ser excluido!")
                    Exit Sub
                End If
                ' Only an explicit No cancels the deletion.
                If MsgBox("Desfazer realmente EXCLUIR o registro?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Exit Sub
                End If
                Try
                    If Cn.State = ConnectionState.Closed Then
                        Cn.Open()
                    End If
                    ' The delete runs without an explicit transaction; Finally closes the
                    ' connection on success and on failure alike.
                    Cmd = New FirebirdSql.Data.FirebirdClient.FbCommand("Delete from Pessoas where Id_Pessoa = @Id_Pessoa", Cn)
                    Cmd.Parameters.AddWithValue("@Id_Pessoa", txtCodigo.Text)
                    Cmd.ExecuteNonQuery()
                    ' Busca is cleared before showing the highest remaining record, which clears
                    ' the form when the table is now empty.
                    Busca.ID = 0
                    Busca.Text = ""
                    cmdUltimo_Click(sender, e)
                Catch ex As Exception
                    MsgBox("Falha na exclusão!" + Chr(13) + ex.Message, MsgBoxStyle.OkOnly)
                Finally
                    Cn.Close()
                End Try
            End If
        End If
    End Sub
    Private Sub cmdListagem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdListagem.Click
        Dim Linhapg As Double
        Dim XEndereco As String

        Me.Cursor = Cursors.WaitCursor
        ' The listing needs the Prev preview ready; when preparation fails, the cursor is restored
        ' and the user is asked to restart.
        If Not Prev.Prepara Then
            Me.Cursor = Cursors.Default
            MsgBox("Por favor, reinicie o sistema!")
            Exit Sub
        End If

        ' The bottom limit is one unit above the page size; a new page starts when the next row
        ' would reach it.
        Linhapg = Prev.TamanhoPagina - 1

        ' A False result is reported as an empty register.
        If EfetuaConsulta("Select * from Pessoas order by Nome, Id_Pessoa", Cn, Dr) = False Then
            Me.Cursor = Cursors.Default
            MsgBox("Cadastro vazio!")
            Exit Sub
        End If
        ' Starting far past any page makes the first record print the first header.
        Contlin = 9999999
        Do While Dr.Read

            ' Checked before the record's first row, and again before its second; the remaining
            ' four rows follow without a check.
            If Contlin + 0.4 >= Linhapg Then
                Call Cabecalho()
            End If

            ' Null columns become empty strings through ToString, so a missing Complemento leaves
            ' a trailing space.
            XEndereco = Dr("TipoLog").ToString + " "
            XEndereco = XEndereco + Dr("Logradouro").ToString + ", "
            XEndereco = XEndereco + Dr("Numero").ToString + " "
            XEndereco = XEndereco + Dr("Complemento").ToString

            ' The first row of each record shows code, name and fantasy name; the fantasy name is
            ' passed through WLeft with 25.
            Prev.TXT("Arial", Contlin, 0.5, 8, "E", "0", 1, 0, 0, Dr("Id_Pessoa").ToString)
            Prev.TXT("Arial", Contlin, 2.5, 8, "E", "0", 1, 0, 0, Dr("Nome").ToString)
            Prev.TXT("Arial", Contlin, 16, 8, "E", "0", 1, 0, 0, WLeft(Dr("Fantasia").ToString, 25))
            Contlin = Contlin + 0.4

            If Contlin + 0.4 >= Linhapg Then
                Call Cabecalho()
            End If

            Prev.TXT("Arial", Contlin, 2.5, 8, "E", "0", 0, 0, 0, XEndereco)
            Prev.TXT("Arial", Contlin, 16, 8, "E", "0", 0, 0, 0, Dr("Cep").ToString)
            Contlin = Contlin + 0.4

            Prev.TXT("Arial", Contlin, 2.5, 8, "E", "0", 0, 0, 0, Dr("Bairro").ToString)
            Prev.TXT("Arial", Contlin, 10, 8, "E", "0", 0, 0, 0, Dr("Cidade").ToString)
            Prev.TXT("Arial", Contlin, 16, 8, "E", "0", 0, 0, 0, Dr("CNPJ").ToString)
            Contlin = Contlin + 0.4

            Prev.TXT("Arial", Contlin, 2.5, 8, "E", "0", 0, 0, 0, Dr("Telefone").ToString)
            Prev.TXT("Arial", Contlin, 10, 8, "E", "0", 0, 0, 0, Dr("Fax").ToString)
            Prev.TXT("Arial", Contlin, 16, 8, "E", "0", 0, 0, 0, Dr("Inscricao").ToString)
            Contlin = Contlin + 0.4

            Prev.TXT("Arial", Contlin, 2.5, 8, "E", "0", 0, 0, 0, Dr("Contato").ToString)
            Prev.TXT("Arial", Contlin, 10, 8, "E", "0", 0, 0, 0, Dr("Email").ToString)
            Contlin = Contlin + 0.4

            Prev.TXT("Arial", Contlin, 2.5, 8, "E", "0", 0, 0, 0, Dr("Site").ToString)
            ' The extra 0.2 separates records; one record uses 0.4 × 5 + 0.6 = 2.6 of vertical
            ' space.
            Contlin = Contlin + 0.6
        Loop
        Prev.Apresenta(1)
        ' On the paths that exit early, the cursor is restored before the message.
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Starts a new page and draws the title block and column titles, using the same column
    ''' positions as the detail rows (0.5, 2.5, 10 and 16), so titles and values line up.
    ''' </summary>
    Private Sub Cabecalho()
        Prev.NovaPagina()
        Contlin = 0.5
        Prev.TXT("Arial", Contlin, 0.5, 8, "E", "0", 0, 0, 0, "BranoLio")
        Prev.TXT("Arial", Contlin, 10, 10, "C", "0", 1, 0, 0, FichaEmpresa.Nome)
        Contlin = Contlin + 0.5

        ' Now is passed as it stands, so the print time appears on every page.
        Prev.TXT("Arial", Contlin, 0.5, 8, "E", "0", 0, 0, 0, Now)
        Prev.TXT("Arial", Contlin, 10, 10, "C", "AZUL", 1, 0, 0, "RELAÇÃO DE CLIENTES E FORNECEDORES")
        Prev.TXT("Arial", Contlin, 20, 8, "D", "0", 0, 0, 0, "Página: " & Prev.PaginaAtual())
        Contlin = Contlin + 0.5

        ' The box spans Contlin to Contlin + 2.5, that is 1.5 to 4.0, enclosing the six title rows
        ' that start at 1.6; it is drawn twice with different style arguments.
        Prev.BOX(Contlin, 0.4, Contlin + 2.5, 20.1, "CINZACLARO", "BF", 1)
        Prev.BOX(Contlin, 0.4, Contlin + 2.5, 20.1, "0", "BOX", 0)
        Contlin = Contlin + 0.1

        Prev.TXT("Arial", Contlin, 0.5, 8, "E", "0", 1, 0, 0, "Código")
        Prev.TXT("Arial", Contlin, 2.5, 8, "E", "0", 1, 0, 0, "Nome / Razão social")
        Prev.TXT("Arial", Contlin, 16, 8, "E", "0", 1, 0, 0, "Nome Fant/Apelido")
        Contlin = Contlin + 0.4

        Prev.TXT("Arial", Contlin, 2.5, 8, "E", "0", 1, 0, 0, "Endereço")
        Prev.TXT("Arial", Contlin, 16, 8, "E", "0", 1, 0, 0, "Cep")
        Contlin = Contlin + 0.4

        Prev.TXT("Arial", Contlin, 2.5, 8, "E", "0", 1, 0, 0, "Bairro")
        Prev.TXT("Arial", Contlin, 10, 8, "E", "0", 1, 0, 0, "Cidade")
        Prev.TXT("Arial", Contlin, 16, 8, "E", "0", 1, 0, 0, "CNPJ/CPF")
        Contlin = Contlin + 0.4

        Prev.TXT("Arial", Contlin, 2.5, 8, "E", "0", 1, 0, 0, "Telefone")
        Prev.TXT("Arial", Contlin, 10, 8, "E", "0", 1, 0, 0, "Fax")
        Prev.TXT("Arial", Contlin, 16, 8, "E", "0", 1, 0, 0, "Inscrição/RG")
        Contlin = Contlin + 0.4

        Prev.TXT("Arial", Contlin, 2.5, 8, "E", "0", 1, 0, 0, "Pessoa para contato")
        Prev.TXT("Arial", Contlin, 10, 8, "E", "0", 1, 0, 0, "Email")
        Contlin = Contlin + 0.4

        Prev.TXT("Arial", Contlin, 2.5, 8, "E", "0", 1, 0, 0, "Site")
        ' Ends at 0.5 + 0.5 + 0.5 + 0.1 + 0.4 × 5 + 0.7 = 4.3, where the page's first record
        ' begins.
        Contlin = Contlin + 0.7
    End Sub
    Private Sub cmdEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEmail.Click
        Dim XEmail As String
        ' An empty address still gives a bare "mailto:", which is handed to the Web control.
        XEmail = "mailto:" + txtEmail.Text
        Web.Navigate(XEmail)
    End Sub
    Private Sub chkCliente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCliente.CheckedChanged
    End Sub
    Private Sub chkCliente_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkCliente.KeyPress
        ' Enter on this last field is swallowed and moves focus to Gravar, so the keyboard path
        ' ends at saving.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmdGravar.Focus()
        End If
    End Sub
    Private Sub chkFornecedor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkFornecedor.KeyPress
        ' Same as for chkCliente: Enter moves focus to Gravar.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmdGravar.Focus()
        End If
    End Sub

    Private Sub frmClientes_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' The divider is kept 100 wider than the form, so it spans the full width at any size.
        lblDivisor.Width = Me.Width + 100
    End Sub

    Private Sub Busca_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Busca.Load

    End Sub

    Private Sub pnDados_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnDados.Paint

    End Sub
End Class
