' Provides a Firebird-backed maintenance screen for the Observacoes table, where each record holds
' a code, a name and eight observation lines. The navigation buttons and the Busca lookup load a
' row into the shared reader Dr, and Mostra copies it into the bound text boxes. Novo and Alterar
' set cmdGravar.Tag to "I" or "A" and unlock the fields through Inicia_Edicao; Gravar reads that
' tag to choose between INSERT and UPDATE, and Termina_Edicao locks the fields and clears the tag
' again. Listagem builds a paged report, and Cabecalho starts each page, both moving the shared
' Contlin position down the page.
Imports FirebirdSql.Data.FirebirdClient

Public Class frmObservacoes
    Dim Operacao As String
    'Objetos de dados===========================
    Dim Dr As FbDataReader
    Dim Cn As FbConnection
    Dim Cmd As FbCommand
    '============================================
    Dim Mostrando As Boolean 'Identifica se esta mostrando ou editando
    '' Manipulação de Impressão
    Dim Contlin As Double

    ''' <summary>
    ''' Resets every WayText whose WayNameDs is "Tabela" to its WayDefaultValue, so a new record or
    ''' a failed lookup never shows stale data; other controls keep their values. For Each over
    ''' Controls visits only the form's direct children, so a field placed inside a container would
    ''' be skipped.
    ''' </summary>
    Private Sub Limpa_Controles()
        Dim TextBox As Control
        Dim Controle As BelneRex.WayText
        For Each TextBox In Controls
            If TypeOf TextBox Is BelneRex.WayText Then
                Controle = CType(TextBox, BelneRex.WayText)
                If Controle.WayNameDs = "Tabela" Then
                    Controle.Text = Controle.WayDefaultValue
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Unlocks the table-bound fields and swaps the toolbar into edit mode, where only Gravar and
    ''' Desfazer show and Busca is disabled, so the user cannot move to another record while edits
    ''' are pending.
    ''' </summary>
    Private Sub Inicia_Edicao()
        Dim TextBox As Control
        Dim Controle As BelneRex.WayText
        For Each TextBox In Controls
            If TypeOf TextBox Is BelneRex.WayText Then
                Controle = CType(TextBox, BelneRex.WayText)
                If Controle.WayNameDs = "Tabela" Then
                    Controle.ReadOnly = False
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
        Busca.Enabled = False
    End Sub
    ''' <summary>
    ''' Reverses Inicia_Edicao. It also empties cmdGravar.Tag, so a later Gravar with no Novo or
    ''' Alterar first falls into the update branch.
    ''' </summary>
    Private Sub Termina_Edicao()
        Dim TextBox As Control
        Dim Controle As BelneRex.WayText
        For Each TextBox In Controls
            If TypeOf TextBox Is BelneRex.WayText Then
                Controle = CType(TextBox, BelneRex.WayText)
                If Controle.WayNameDs = "Tabela" Then
                    Controle.ReadOnly = True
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
        Busca.Enabled = True
        '' Limpa operacao anterior
        cmdGravar.Tag = ""
        Busca.Focus()
    End Sub
    Private Sub frmObservacoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Busca runs its own queries and needs the global connection string before it is first
        ' used.
        Busca.Way_StringConexao = strConexao
    End Sub
    Private Sub cmdNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNovo.Click
        ' In demonstration mode the table is capped at 5 rows; the count reader is closed on both
        ' paths before the next query reuses Dr.
        If Demonstracao Then
            If Ler_Registro("Select count(*) as Resultado from Observacoes", Cn, Dr) Then
                If Dr.Item("Resultado") >= 5 Then
                    Dr.Close()
                    MsgBox("A versão de Demonstração não permite cadastrar mais que 5 registros!")
                    Exit Sub
                End If
                Dr.Close()
            End If
        End If
        ' Proposes the next code as the highest existing Id plus one: with Ids 1, 2 and 5 it
        ' offers 6, and coalesce turns an empty table's NULL max into 0, so the first code is 1.
        If Ler_Registro("Select (coalesce(max(Id_Observacao),0) + 1) as Resultado from Observacoes", Cn, Dr) Then
            Limpa_Controles()
            txtCodigo.Text = Dr.Item("Resultado").ToString
            Dr.Close()
        End If
        ' The tag marks the pending save as an insert for cmdGravar_Click.
        cmdGravar.Tag = "I"
        Inicia_Edicao()
        txtCodigo.ReadOnly = True
        txtNome.Focus()
    End Sub
    ''' <summary>
    ''' Copies the row under Dr into every "Tabela" field whose WayFieldDs names a column, then
    ''' points Busca at the shown record. It closes Dr at the end, so callers must call it only
    ''' right after a successful read and must not touch Dr afterwards.
    ''' </summary>
    Private Sub Mostra()
        Dim TextBox As Control
        Dim Controle As BelneRex.WayText
        Dim Campo As String
        Mostrando = True
        '' Mostra a Tela ' 
        Limpa_Controles()
        For Each TextBox In Controls
            If TypeOf TextBox Is BelneRex.WayText Then
                Controle = CType(TextBox, BelneRex.WayText)
                If Controle.WayNameDs = "Tabela" Then
                    Campo = Controle.WayFieldDs
                    If Trim(Campo) <> "" Then
                        If IsDBNull(Dr.Item(Campo).ToString) = False Then
                            Controle.Text = Dr.Item(Campo).ToString
                        End If
                    End If
                End If
            End If
        Next
        Busca.ID = txtCodigo.Text
        Busca.Text = txtNome.Text
        Dr.Close()
    End Sub
    Private Sub cmdPrimeiro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrimeiro.Click
        ' When the table is empty the form is cleared and Busca is synced to the blank code and
        ' name.
        If Ler_Registro("Select First 1 * from Observacoes order by Id_Observacao", Cn, Dr) Then
            Mostra()
        Else
            Call Limpa_Controles()
            Busca.ID = Me.txtCodigo.Text
            Busca.Text = Me.txtNome.Text
        End If
    End Sub
    Private Sub cmdAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnterior.Click
        ' With no code on screen (blank or "0") there is no reference point, so it goes to the
        ' first record. When no lower Id exists the current record simply stays.
        If Trim(txtCodigo.Text) = "" Or Trim(txtCodigo.Text) = "0" Then
            cmdPrimeiro_Click(sender, e)
        Else
            If Ler_Registro("Select First 1 * from Observacoes where Id_Observacao < " & txtCodigo.Text & " order by Id_Observacao desc", Cn, Dr) Then
                Mostra()
            End If
        End If
    End Sub
    Private Sub cmdUltimo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUltimo.Click
        If Ler_Registro("Select First 1 * from Observacoes order by Id_Observacao desc", Cn, Dr) Then
            Mostra()
        Else
            Call Limpa_Controles()
            Busca.ID = Me.txtCodigo.Text
            Busca.Text = Me.txtNome.Text
        End If
    End Sub
    Private Sub cmdProximo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProximo.Click
        ' A blank code starts from the first record, and past the highest Id it falls back to the
        ' last one. For example, from Id 9 when the highest Id is 9, it shows 9 again.
        If Trim(txtCodigo.Text) = "" Then
            cmdPrimeiro_Click(sender, e)
        Else
            If Ler_Registro("Select First 1 * from Observacoes where Id_Observacao > " & txtCodigo.Text & " order by Id_Observacao", Cn, Dr) Then
                Mostra()
            Else
                cmdUltimo_Click(sender, e)
            End If
        End If
    End Sub
    Private Sub cmdGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGravar.Click
        ' For an insert, each pass re-checks the proposed code; if the code is taken and the user
        ' accepts, it is raised by one and checked again. For example, if 7 and 8 exist, two Yes
        ' answers move 7 to 9. Answering No abandons the save and keeps the form in edit mode.
        If cmdGravar.Tag = "I" Then    ' Inclusão de um novo registro 
            While Ler_Registro("Select Nome from Observacoes where Id_Observacao = " & txtCodigo.Text, Cn, Dr)
                If MsgBox("Este código já foi utilizado para:" & Chr(13) & Chr(10) & Dr.Item("Nome").ToString & Chr(13) & Chr(10) & "Deseja gerar um novo código?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    txtCodigo.Text = (CDbl(txtCodigo.Text) + 1).ToString
                Else
                    Exit Sub
                End If
            End While
        Else                    ' Alteração do registro 
            ' For an update, the row must still exist; otherwise the save stops and the form stays
            ' in edit mode.
            If Ler_Registro("Select Nome from Observacoes where Id_Observacao = " & txtCodigo.Text, Cn, Dr) = False Then
                MsgBox("Este registro foi excluido por outro operador!")
                Exit Sub
            End If
        End If
        ' The check's reader is closed before the transaction runs on the same connection.
        If Dr IsNot Nothing Then Dr.Close()
        Dim Comando As String
        Try
            If Cn.State = ConnectionState.Closed Then
                Cn.Open()
            End If
            '' MUDANCA INCLUDA PARA TRABALHAR COM TRANSACAO 11/01/2005
            Cmd = Cn.CreateCommand
            Cmd.Transaction = Cn.BeginTransaction
            ''
            If cmdGravar.Tag = "I" Then
                Comando = "INSERT INTO Observacoes ("
                Comando = Comando & " Id_Observacao,"
                Comando = Comando & " Nome,"
                Comando = Comando & " Obser1,"
                Comando = Comando & " Obser2,"
                Comando = Comando & " Obser3,"
                Comando = Comando & " Obser4,"
                Comando = Comando & " Obser5,"
                Comando = Comando & " Obser6,"
                Comando = Comando & " Obser7,"
                Comando = Comando & " Obser8"
                Comando = Comando & " ) VALUES ("
                Comando = Comando & "@Id_Observacao, "
                Comando = Comando & "@Nome, "
                Comando = Comando & "@Obser1, "
                Comando = Comando & "@Obser2, "
                Comando = Comando & "@Obser3, "
                Comando = Comando & "@Obser4, "
                Comando = Comando & "@Obser5, "
                Comando = Comando & "@Obser6, "
                Comando = Comando & "@Obser7, "
                Comando = Comando & "@Obser8) "
            Else
                Comando = "Update Observacoes set "
                Comando = Comando & "Nome = @Nome, "
                Comando = Comando & "Obser1 = @Obser1, "
                Comando = Comando & "Obser2 = @Obser2, "
                Comando = Comando & "Obser3 = @Obser3, "
                Comando = Comando & "Obser4 = @Obser4, "
                Comando = Comando & "Obser5 = @Obser5, "
                Comando = Comando & "Obser6 = @Obser6, "
                Comando = Comando & "Obser7 = @Obser7, "
                Comando = Comando & "Obser8 = @Obser8 "
                Comando = Comando & "where Id_Observacao = @Id_Observacao"
            End If
            '' MUDANCA INCLUDA PARA TRABALHAR COM TRANSACAO 11/01/2005
            Cmd.CommandText = Comando
            ' The same ten parameters serve both statements; the UPDATE uses @Id_Observacao only
            ' in its WHERE clause.
            Cmd.Parameters.AddWithValue("@Id_Observacao", txtCodigo.Text)
            Cmd.Parameters.AddWithValue("@Nome", txtNome.Text)
            Cmd.Parameters.AddWithValue("@Obser1", txtObser1.Text)
            Cmd.Parameters.AddWithValue("@Obser2", txtObser2.Text)
            Cmd.Parameters.AddWithValue("@Obser3", txtObser3.Text)
            Cmd.Parameters.AddWithValue("@Obser4", txtObser4.Text)
            Cmd.Parameters.AddWithValue("@Obser5", txtObser5.Text)
            Cmd.Parameters.AddWithValue("@Obser6", txtObser6.Text)
            Cmd.Parameters.AddWithValue("@Obser7", txtObser7.Text)
            Cmd.Parameters.AddWithValue("@Obser8", txtObser8.Text)
            ''
            Try
                ''MUDANCA INCLUIDA PARA TRABALHAR COM TRANSACAO 11/01/2005
                Cmd.ExecuteNonQuery()               ''MUDANCA INCLUIDA
                ' Edit mode ends and the connection closes only after a successful commit, and
                ' then Busca is pointed at the saved record.
                Cmd.Transaction.Commit()            ''MUDANCA INCLUIDA
                ''
                Call Termina_Edicao()
                Cn.Close()
                '' Mostra o registro 
                Busca.ID = txtCodigo.Text
                Busca.Text = txtNome.Text
            Catch ex As Exception
                ' A failed execute or commit is rolled back, and the form stays in edit mode so
                ' the user can correct the data and save again.
                Cmd.Transaction.Rollback()          ''MUDANCA INCLUIDA PARA TRABALHAR COM TRANSACAO 11/01/2005
                MsgBox("Falha na gravação!" & Chr(13) & Chr(10) & ex.Message)
                Exit Sub
            End Try
        Catch ex As Exception
            ' Reached when opening the connection or starting the transaction fails, before any
            ' statement has run.
            MsgBox("Falha na conexão com o banco de dados!" & Chr(13) & Chr(10) & ex.Message)
        End Try
    End Sub
    Private Sub cmdAlterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAlterar.Click
        ' Nothing can be changed while txtCodigo.Value equals vbEmpty, which is 0, meaning no
        ' record is loaded.
        If txtCodigo.Value = vbEmpty Then Exit Sub
        cmdGravar.Tag = "A" ' Modo de alteração
        Call Inicia_Edicao()
        txtCodigo.ReadOnly = True
        txtNome.Focus()
    End Sub
    Private Sub Busca_AntesDeBuscarID(ByRef Cancel As Boolean) Handles Busca.AntesDeBuscarID
        ' Keeps only digits in the typed ID, and an empty result becomes 0, so the query in
        ' Busca_AposLeitura always receives a number.
        Busca.ID = SoNumeros(Busca.ID)
        If Trim(Busca.ID) = "" Then
            Busca.ID = 0
        End If
    End Sub

    ''' <summary>
    ''' After Busca picks a record, it reloads the full row by Id and shows it. frmMenu is raised
    ''' first and then this form, so this form ends up on top.
    ''' </summary>
    Private Sub Busca_AposLeitura() Handles Busca.AposLeitura
        If Ler_Registro("Select * from Observacoes where Id_Observacao = " & Busca.ID, Cn, Dr) Then
            frmMenu.BringToFront()
            Me.BringToFront()
            Mostra()
            Busca.Focus()
        End If
    End Sub
    Private Sub cmdDesfazer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDesfazer.Click
        If MsgBox("Desfazer a operação?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Termina_Edicao()
        ' Undo restores the on-screen values by reloading the record Busca points to. With no
        ' record selected (empty or "0"), the fields keep whatever was typed or cleared.
        If Busca.ID <> "" And Busca.ID <> "0" Then
            Call Busca_AposLeitura()
        End If
    End Sub
    Private Sub cmdExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcluir.Click
        If txtCodigo.Value = vbEmpty Then Exit Sub
        If MsgBox("Desfazer realmente EXCLUIR o registro?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Try
            If Cn.State = ConnectionState.Closed Then
                Cn.Open()
            End If
            ' The delete runs without a transaction. Busca is reset before the last record is
            ' shown, so the display moves off the removed Id.
            Cmd = New FbCommand("Delete from Observacoes where Id_Observacao = @Id_Observacao", Cn)
            Cmd.Parameters.AddWithValue("@Id_Observacao", txtCodigo.Text)
            Cmd.ExecuteNonQuery()
            Busca.ID = 0
            Busca.Text = ""
            Call cmdUltimo_Click(sender, e)
        Catch ex As Exception
            MsgBox("Falha na exclusão!" + Chr(13) + ex.Message)
        Finally
            ' The connection is closed whether the delete succeeds or fails.
            Cn.Close()
        End Try
    End Sub
    Private Sub cmdListagem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdListagem.Click
        ' Bottom limit of the printable area: one unit above the page size that Prev reports.
        Dim LinP As Double
        Cursor = Cursors.WaitCursor
        ' The report needs the preview engine prepared first; if it is not, the user is told to
        ' restart and nothing is printed.
        If Prev.Prepara = False Then
            Cursor = Cursors.Default
            MsgBox("Por favor, reinicie o sistema!")
            Exit Sub
        End If
        LinP = Prev.TamanhoPagina - 1
        If EfetuaConsulta("Select * from Observacoes order by Nome, Id_Observacao", Cn, Dr) = False Then
            Cursor = Cursors.Default
            MsgBox("Cadastro vazio!")
            Exit Sub
        End If
        ' Starting far past the page bottom forces Cabecalho before the first record, so every
        ' page, the first included, begins with a header.
        Contlin = 9999999
        ' Each record gets a 0.1 gap, then a bold line with code and name, then Obser1 even when
        ' blank, then only the non-blank Obser2 to Obser8, each 0.4 tall. The page-break test runs
        ' before every line, so a record can continue across two pages. For the first record the
        ' header leaves Contlin at 2.5, so the name prints at 2.6, Obser1 at 3.0 and Obser2 at
        ' 3.4.
        While (Dr.Read())
            If Contlin + 0.4 >= LinP Then
                Call Cabecalho()
            End If
            Contlin = Contlin + 0.1
            Prev.TXT("Arial", Contlin, 0.5, 8, "E", "0", 1, 0, 0, Dr.Item("Id_Observacao").ToString)
            Prev.TXT("Arial", Contlin, 2.5, 8, "E", "0", 1, 0, 0, Dr.Item("Nome").ToString)
            Contlin = Contlin + 0.4
            If Contlin + 0.4 >= LinP Then
                Call Cabecalho()
            End If
            Prev.TXT("Arial", Contlin, 2.5, 8, "E", "0", 0, 0, 0, Dr.Item("Obser1").ToString)
            Contlin = Contlin + 0.4
            If Trim(Dr.Item("Obser2").ToString) <> "" Then
                If Contlin + 0.4 >= LinP Then
                    Call Cabecalho()
                End If
                Prev.TXT("Arial", Contlin, 2.5, 8, "E", "0", 0, 0, 0, Dr.Item("Obser2").ToString)
                Contlin = Contlin + 0.4
            End If
            If Trim(Dr.Item("Obser3").ToString) <> "" Then
                If Contlin + 0.4 >= LinP Then
                    Call Cabecalho()
                End If
                Prev.TXT("Arial", Contlin, 2.5, 8, "E", "0", 0, 0, 0, Dr.Item("Obser3").ToString)
                Contlin = Contlin + 0.4
            End If
            If Trim(Dr.Item("Obser4").ToString) <> "" Then
                If Contlin + 0.4 >= LinP Then
                    Call Cabecalho()
                End If
                Prev.TXT("Arial", Contlin, 2.5, 8, "E", "0", 0, 0, 0, Dr.Item("Obser4").ToString)
                Contlin = Contlin + 0.4
            End If
            If Trim(Dr.Item("Obser5").ToString) <> "" Then
                If Contlin + 0.4 >= LinP Then
                    Call Cabecalho()
                End If
                Prev.TXT("Arial", Contlin, 2.5, 8, "E", "0", 0, 0, 0, Dr.Item("Obser5").ToString)
                Contlin = Contlin + 0.4
            End If
            If Trim(Dr.Item("Obser6").ToString) <> "" Then
                If Contlin + 0.4 >= LinP Then
                    Call Cabecalho()
                End If
                Prev.TXT("Arial", Contlin, 2.5, 8, "E", "0", 0, 0, 0, Dr.Item("Obser6").ToString)
                Contlin = Contlin + 0.4
            End If
            If Trim(Dr.Item("Obser7").ToString) <> "" Then
                If Contlin + 0.4 >= LinP Then
                    Call Cabecalho()
                End If
                Prev.TXT("Arial", Contlin, 2.5, 8, "E", "0", 0, 0, 0, Dr.Item("Obser7").ToString)
                Contlin = Contlin + 0.4
            End If
            If Trim(Dr.Item("Obser8").ToString) <> "" Then
                If Contlin + 0.4 >= LinP Then
                    Call Cabecalho()
                End If
                Prev.TXT("Arial", Contlin, 2.5, 8, "E", "0", 0, 0, 0, Dr.Item("Obser8").ToString)
                Contlin = Contlin + 0.4
            End If
        End While
        Dr.Close()
        '' Apresenta a impressão na tela
        Prev.Apresenta(1)
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Starts a new page and prints the title block and column captions from the top. It leaves
    ''' Contlin at 2.5 (0.5 + 0.5 + 0.5 + 0.1 + 0.4 + 0.5), so record lines start below the shaded
    ''' caption box that spans from 1.5 to 2.5. The caption columns at 0.5 and 2.5 match the
    ''' positions used for record lines.
    ''' </summary>
    Private Sub Cabecalho()
        Prev.NovaPagina()
        Contlin = 0.5
        Prev.TXT("Arial", Contlin, 0.5, 8, "E", "0", 0, 0, 0, "BranoLio")
        Prev.TXT("Arial", Contlin, 10, 10, "C", "0", 1, 0, 0, FichaEmpresa.Nome)
        Contlin = Contlin + 0.5
        Prev.TXT("Arial", Contlin, 0.5, 8, "E", "0", 0, 0, 0, CStr(Now))
        Prev.TXT("Arial", Contlin, 10, 10, "C", "AZUL", 1, 0, 0, "OBSERVAÇÕES PARA CERTIFICADOS")
        Prev.TXT("Arial", Contlin, 20, 8, "D", "0", 0, 0, 0, "Página: " & Prev.PaginaAtual())
        Contlin = Contlin + 0.5
        ''===================================================================================
        Prev.BOX(Contlin, 0.4, Contlin + 1, 20.1, "CINZACLARO", "BF", 1)
        Prev.BOX(Contlin, 0.4, Contlin + 1, 20.1, "0", "BOX", 0)
        Contlin = Contlin + 0.1
        Prev.TXT("Arial", Contlin, 0.5, 8, "E", "0", 1, 0, 0, "Código")
        Prev.TXT("Arial", Contlin, 2.5, 8, "E", "0", 1, 0, 0, "Descrição resumida")
        Contlin = Contlin + 0.4

        Prev.TXT("Arial", Contlin, 2.5, 8, "E", "0", 1, 0, 0, "Descrição detalhada")
        Contlin = Contlin + 0.5

    End Sub

    Private Sub frmObservacoes_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The separator is made wider than the form so it always reaches the right edge after a
        ' resize.
        lblSeparador.Width = Me.Width + 100
    End Sub

    Private Sub Busca_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Busca.Load

    End Sub
End Class
