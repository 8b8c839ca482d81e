''' <summary>
''' Upgrades the local Firebird database with SQL commands fetched from a remote web service. The
''' Atualizar handler asks the service for the commands between the current and target versions
''' typed in the form. It then runs each command in turn on one local connection, updating the
''' progress bar and the labels. Every failure path resets the cursor, shows a message and leaves
''' the handler. After a full run, Tag is set to 1 and the form closes.
''' </summary>
Public Class frmAtuBanco

    ''' <summary>
    ''' Opens the backup form modally, so the user can back up before running the updates.
    ''' </summary>
    Private Sub cmdBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBackup.Click
        'Backup
        frmBackup.ShowDialog()
    End Sub

    Private Sub cmdAtualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAtualizar.Click
        Dim dsAtu As DataSet
        Dim Conex As FirebirdSql.Data.FirebirdClient.FbConnection
        Dim Comando As FirebirdSql.Data.FirebirdClient.FbCommand
        Dim i As Integer
        Dim sMsg As String = ""
        Dim Servico As New BranoLio.WelvaBex.Service1

        'Busca os comandos de atualização no servidor
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        lblMensagem.Text = "Contactando o servidor. Aguarde..."
        Application.DoEvents()
        Try
            ' CInt throws on non-numeric version text, which falls into the Catch below with the
            ' generic message; a non-blank sMsg after the call is treated as the service's own
            ' error text.
            dsAtu = Servico.BuscaAtuBanco("BRANOLIO", CInt(Me.txtVersaoAtual.Text), CInt(Me.txtVersaoNova.Text), sMsg)
            If Trim(sMsg) <> "" Then
                Me.Cursor = Cursors.Default
                MsgBox("Desculpe, não foi possível atualizar o banco de dados." & vbNewLine & sMsg)
                Exit Sub
            Else
                'Verifica se há o que atualizar
                If dsAtu.Tables(0).Rows.Count = 0 Then
                    Me.Cursor = Cursors.Default
                    MsgBox("Nenhum comando encontrado!")
                    Me.lblMensagem.Text = ""
                    dsAtu = Nothing
                    Conex = Nothing
                    Comando = Nothing
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox("Desculpe, não foi possível atualizar o banco de dados." & vbNewLine & _
                "Por favor, tente mais tarde ou entre em contato com o suporte.")
            Me.lblMensagem.Text = ""
            dsAtu = Nothing
            Conex = Nothing
            Comando = Nothing
            Exit Sub
        End Try

        Application.DoEvents()
        lblMensagem.Text = "Executando comandos de atualização..."
        Application.DoEvents()
        ' Maximum equals the row count, so adding 1 per row fills the bar exactly at the last
        ' command, e.g. 5 rows give 1 to 5.
        Progresso.Maximum = dsAtu.Tables(0).Rows.Count
        Progresso.Value = 0
        'Conexao com o banco local
        Try
            Conex = New FirebirdSql.Data.FirebirdClient.FbConnection(strConexao)
            Conex.Open()
            ' One command object is reused for every script, only its CommandText changing.
            Comando = Conex.CreateCommand
        Catch ex As System.Exception
            Me.Cursor = Cursors.Default
            MsgBox("Falha na conexão com o banco de dados!" & vbNewLine & ex.Message)
            Me.lblMensagem.Text = ""
            dsAtu = Nothing
            Conex = Nothing
            Comando = Nothing
            Exit Sub
        End Try

        'Executa os scripts de atualização
        Dim Script As String
        Try
            ' Rows run in the order the table holds them; Versao and Sequencia are shown for the
            ' row about to execute.
            For i = 0 To dsAtu.Tables(0).Rows.Count - 1
                Application.DoEvents()
                Me.lblVersao.Text = dsAtu.Tables(0).Rows(i).Item("Versao").ToString
                Me.lblSequencia.Text = dsAtu.Tables(0).Rows(i).Item("Sequencia").ToString
                Progresso.Value += 1
                Application.DoEvents()
                'Carrega o Script
                Script = dsAtu.Tables(0).Rows(i).Item("Comando").ToString
                'Executa o script
                Comando.CommandText = Script
                Comando.ExecuteNonQuery()
            Next
            ' Tag 1 marks a completed update for whatever reads this form after it closes.
            Me.Tag = 1
            Me.Cursor = Cursors.Default
            dsAtu = Nothing
            Conex.Close()
            Conex = Nothing
            Comando = Nothing
            MsgBox("Fim da atualização!")
            Me.lblMensagem.Text = ""
            Me.Close()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox("Falha na atualização do banco de dados!" & vbNewLine & ex.Message)
            Me.lblMensagem.Text = ""
            Me.Progresso.Value = 0
            dsAtu = Nothing
            Conex.Close()
            Conex = Nothing
            Comando = Nothing
            Me.Close()
            Exit Sub
        End Try
    End Sub

End Class
