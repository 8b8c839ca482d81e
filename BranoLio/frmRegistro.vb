' Activates a license key entered on this form and stores the customer's registration data
' locally. A web service first looks up the customer by e-mail and key, then activates the key.
' Afterwards one Firebird transaction replaces the FICHACADASTRAL row with the returned record and
' writes four formatted address lines into CONFIGCERT. On success the program leaves demonstration
' mode, hides the activation controls on frmMenu and closes this form. Each failure shows a
' message and leaves the form open so the user can try again.
Imports FirebirdSql.Data.FirebirdClient
Public Class frmRegistro
    ''' <summary>
    ''' Runs as a sequence of stages, each with its own Try block, and any failure stops the
    ''' sequence early. The stages are: remote lookup, local connection, remote activation, then the
    ''' local transactional writes.
    ''' </summary>
    Private Sub cmdAtivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAtivar.Click
        Dim wcCmd As FbCommand
        Dim wcCon As FbConnection
        Dim wcDSC As DataSet
        Dim Endereco1 As String
        Dim Endereco2 As String
        Dim Endereco3 As String
        Dim Endereco4 As String
        Dim Erro As String
        Dim wsCert As New WelvaBex.Service1

        Endereco1 = ""
        Endereco2 = ""
        Endereco3 = ""
        Endereco4 = ""
        Erro = ""
        ' Both fields are checked before any network call. A value made only of spaces counts as
        ' empty.
        If Trim(txtEmail.Text) = "" Then
            MsgBox("Preencha corretamente o endereço de e-mail." & Chr(13) & _
                   "O endereço deve ser o mesmo informado no formulário de registro.")
            Exit Sub
        End If
        If Trim(txtChave.Text) = "" Then
            MsgBox("Informe a chave corretamente!")
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Erro is filled by the service through its third argument. A non-blank Erro means the
            ' lookup was rejected, even if no exception is raised.
            wcDSC = wsCert.LerCliBranoLio(txtEmail.Text, txtChave.Text, Erro)
            If Trim(Erro) <> "" Then
                Me.Cursor = Cursors.Default
                MsgBox(Erro)
                Exit Sub
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox("Falha na conexão com o banco de dados de registro!" & Chr(13) & ex.Message & Chr(13) & _
                   "Verifique se sua conexão com a internet está ativa!")
            wcDSC = Nothing
            wcCon = Nothing
            wcCmd = Nothing
            Exit Sub
        End Try
        Try
            ' The local connection is opened only after the remote lookup succeeds, so a rejected
            ' key never touches the local database.
            wcCon = New FbConnection(strConexao)
            wcCon.Open()
            wcCmd = wcCon.CreateCommand
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox("Falha na conexão com o banco de dados!" & vbCrLf & ex.Message)
            wcDSC = Nothing
            wcCon = Nothing
            wcCmd = Nothing
            Exit Sub
        End Try
        Try
            Erro = ""
            ' The remote activation happens before the local transaction begins. If it returns
            ' False, wcCmd.Transaction is still Nothing and there is nothing to roll back.
            If Not wsCert.AtivaChaveBranoLio(txtEmail.Text, txtChave.Text, Erro) Then
                Me.Cursor = Cursors.Default
                MsgBox(Erro & Chr(13) & "A chave não foi ativada!")
                Exit Sub
            End If
            wcCmd.Transaction = wcCon.BeginTransaction
            Dim sSAvendas As String
            ' Every existing row is removed before the insert, so the table ends up holding only
            ' the newly registered customer.
            sSAvendas = "Delete from FICHACADASTRAL"
            wcCmd.CommandText = sSAvendas
            wcCmd.ExecuteNonQuery()
            sSAvendas = "Insert into FICHACADASTRAL ("
            sSAvendas = sSAvendas + "CNPJ, "
            sSAvendas = sSAvendas + "NOME, "
            sSAvendas = sSAvendas + "ENDERECO, "
            sSAvendas = sSAvendas + "NUMERO, "
            sSAvendas = sSAvendas + "COMPLEMENTO, "
            sSAvendas = sSAvendas + "BAIRRO, "
            sSAvendas = sSAvendas + "CIDADE, "
            sSAvendas = sSAvendas + "ESTADO, "
            sSAvendas = sSAvendas + "CEP, "
            sSAvendas = sSAvendas + "DDD, "
            sSAvendas = sSAvendas + "TELEFONE, "
            sSAvendas = sSAvendas + "CONTATO, "
            sSAvendas = sSAvendas + "INSCRICAO, "
            sSAvendas = sSAvendas + "CHAVE, "
            sSAvendas = sSAvendas + "EMAIL, "
            sSAvendas = sSAvendas + "SITE) values ("

            sSAvendas = sSAvendas + "@CNPJ, "
            sSAvendas = sSAvendas + "@NOME, "
            sSAvendas = sSAvendas + "@ENDERECO, "
            sSAvendas = sSAvendas + "@NUMERO, "
            sSAvendas = sSAvendas + "@COMPLEMENTO, "
            sSAvendas = sSAvendas + "@BAIRRO, "
            sSAvendas = sSAvendas + "@CIDADE, "
            sSAvendas = sSAvendas + "@ESTADO, "
            sSAvendas = sSAvendas + "@CEP, "
            sSAvendas = sSAvendas + "@DDD, "
            sSAvendas = sSAvendas + "@TELEFONE, "
            sSAvendas = sSAvendas + "@CONTATO, "
            sSAvendas = sSAvendas + "@INSCRICAO, "
            sSAvendas = sSAvendas + "@CHAVE, "
            sSAvendas = sSAvendas + "@EMAIL, "
            sSAvendas = sSAvendas + "@SITE) "
            wcCmd.CommandText = sSAvendas
            wcCmd.Parameters.Clear()
            ' All values come from the first row of the first returned table. If the service
            ' returns no rows, this line throws, and the Catch rolls back the delete.
            wcCmd.Parameters.AddWithValue("@CNPJ", SoNumeros(wcDSC.Tables(0).Rows(0).Item("CNPJ").ToString))
            wcCmd.Parameters.AddWithValue("@NOME", wcDSC.Tables(0).Rows(0).Item("NOME").ToString)
            wcCmd.Parameters.AddWithValue("@ENDERECO", wcDSC.Tables(0).Rows(0).Item("ENDERECO").ToString)
            wcCmd.Parameters.AddWithValue("@NUMERO", wcDSC.Tables(0).Rows(0).Item("NUMERO").ToString)
            wcCmd.Parameters.AddWithValue("@COMPLEMENTO", wcDSC.Tables(0).Rows(0).Item("COMPLEMENTO").ToString)
            wcCmd.Parameters.AddWithValue("@BAIRRO", wcDSC.Tables(0).Rows(0).Item("BAIRRO").ToString)
            wcCmd.Parameters.AddWithValue("@CIDADE", wcDSC.Tables(0).Rows(0).Item("CIDADE").ToString)
            wcCmd.Parameters.AddWithValue("@ESTADO", wcDSC.Tables(0).Rows(0).Item("ESTADO").ToString)
            wcCmd.Parameters.AddWithValue("@CEP", wcDSC.Tables(0).Rows(0).Item("CEP").ToString)
            wcCmd.Parameters.AddWithValue("@DDD", wcDSC.Tables(0).Rows(0).Item("DDD").ToString)
            wcCmd.Parameters.AddWithValue("@TELEFONE", wcDSC.Tables(0).Rows(0).Item("TELEFONE").ToString)
            wcCmd.Parameters.AddWithValue("@CONTATO", wcDSC.Tables(0).Rows(0).Item("CONTATO").ToString)
            wcCmd.Parameters.AddWithValue("@INSCRICAO", wcDSC.Tables(0).Rows(0).Item("INSCRICAO").ToString)
            wcCmd.Parameters.AddWithValue("@CHAVE", wcDSC.Tables(0).Rows(0).Item("CHAVE").ToString)
            wcCmd.Parameters.AddWithValue("@EMAIL", wcDSC.Tables(0).Rows(0).Item("EMAIL").ToString)
            wcCmd.Parameters.AddWithValue("@SITE", wcDSC.Tables(0).Rows(0).Item("SITE").ToString)
            wcCmd.ExecuteNonQuery()

            ' Builds street, number and complement into one line. For example, "Rua A", "10" and
            ' "" give "Rua A, 10 ", which is then trimmed to "Rua A, 10". A blank number drops the
            ' comma.
            Endereco1 = Trim(wcDSC.Tables(0).Rows(0).Item("ENDERECO").ToString)
            If Trim(wcDSC.Tables(0).Rows(0).Item("NUMERO").ToString) <> "" Then
                Endereco1 = Endereco1 & ", " & Trim(wcDSC.Tables(0).Rows(0).Item("NUMERO").ToString)
            End If
            Endereco1 = Endereco1 & " " & Trim(wcDSC.Tables(0).Rows(0).Item("COMPLEMENTO").ToString)
            Endereco1 = Trim(Endereco1)
            ' Limits the line to its first 100 characters.
            If Len(Endereco1) > 100 Then Endereco1 = Mid(Endereco1, 1, 100)


            ' Only a CEP exactly 8 characters long is masked. For example, "12345678" becomes
            ' "12345-678". Other lengths are kept as returned, and the "Cep: ... - " prefix is
            ' still added whenever the value is non-blank.
            Endereco2 = SoNumeros(wcDSC.Tables(0).Rows(0).Item("CEP").ToString)
            If Trim(Endereco2) <> "" Then
                If Len(Endereco2) = 8 Then
                    Endereco2 = Format(CLng(Endereco2), "00000-000")
                End If
                Endereco2 = "Cep: " & Endereco2 & " - "
            End If
            ' Only the district is trimmed here; city and state are joined exactly as returned.
            Endereco2 = Endereco2 & Trim(wcDSC.Tables(0).Rows(0).Item("BAIRRO").ToString) _
                & " - " & wcDSC.Tables(0).Rows(0).Item("CIDADE").ToString _
                     & " - " & wcDSC.Tables(0).Rows(0).Item("ESTADO").ToString
            Endereco3 = "Telefone: (" & wcDSC.Tables(0).Rows(0).Item("DDD").ToString & ") " & Trim(wcDSC.Tables(0).Rows(0).Item("TELEFONE").ToString)
            ' Endereco4 stays empty when both e-mail and site are blank. When only the site is
            ' present, it starts directly with "Site: ".
            If Trim(wcDSC.Tables(0).Rows(0).Item("EMAIL").ToString) <> "" Then
                Endereco4 = "EMail: " & wcDSC.Tables(0).Rows(0).Item("EMAIL").ToString & "  "
            End If
            If Trim(wcDSC.Tables(0).Rows(0).Item("SITE").ToString) <> "" Then
                Endereco4 = Endereco4 & "Site: " & wcDSC.Tables(0).Rows(0).Item("SITE").ToString
            End If

            ' There is no WHERE clause, so every row in CONFIGCERT receives the same four lines.
            sSAvendas = "update CONFIGCERT set "
            sSAvendas = sSAvendas + "ENDERECO1 = @ENDERECO1, "
            sSAvendas = sSAvendas + "ENDERECO2 = @ENDERECO2, "
            sSAvendas = sSAvendas + "ENDERECO3 = @ENDERECO3, "
            sSAvendas = sSAvendas + "ENDERECO4 = @ENDERECO4"
            wcCmd.CommandText = sSAvendas
            wcCmd.Parameters.Clear()
            wcCmd.Parameters.AddWithValue("@ENDERECO1", Endereco1)
            wcCmd.Parameters.AddWithValue("@ENDERECO2", Endereco2)
            wcCmd.Parameters.AddWithValue("@ENDERECO3", Endereco3)
            wcCmd.Parameters.AddWithValue("@ENDERECO4", Endereco4)
            wcCmd.ExecuteNonQuery()
            ' The delete, insert and update become visible together only here. An exception before
            ' this point leaves the local tables unchanged.
            wcCmd.Transaction.Commit()
            wcCon.Close()
            Me.Cursor = Cursors.Default
            MsgBox("Registro realizado com sucesso.")
            ' Carrega_Empresa runs after the commit, so it reads the newly written data. The
            ' Demonstracao flag and the frmMenu controls are updated only on this success path.
            Carrega_Empresa()
            Demonstracao = False
            frmMenu.cmdAtivar.Visible = False
            frmMenu.lblDemonstracao.Visible = False
        Catch ex As Exception
            ' The rollback is conditional because the failure may occur before BeginTransaction
            ' ran.
            If wcCmd.Transaction IsNot Nothing Then wcCmd.Transaction.Rollback()
            Me.Cursor = Cursors.Default
            MsgBox("Falha na gravação!" & vbCrLf & ex.Message.ToString)
            ' Exit Sub skips the Dispose below, but the Finally block still runs before the method
            ' returns.
            Exit Sub
        Finally
            wcDSC = Nothing
            wcCon = Nothing
            wcCmd = Nothing
        End Try
        Me.Cursor = Cursors.Default
        ' Reached only after a successful commit, so the form closes only when registration
        ' completed.
        Me.Dispose()
    End Sub

    Private Sub frmRegistro_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
