' A search dialog for certificates. Client, issue-date range, invoice number, order and corrida
' filters are appended to one SQL string, which EfetuaConsulta runs before the grid is filled from
' the reader. Double-clicking a row or pressing Enter writes that row's certificate id to
' frmCertificados.Id_Retornado and closes the form. A client ID of 0 means all clients, and the
' load and before-lookup handlers keep that value.
Imports FirebirdSql.Data.FirebirdClient

Public Class frmBuscaCertificado

    ''' <summary>
    ''' Index of the next grid row to fill. It is reset to 0 before each query.
    ''' </summary>
    Dim A As Long
    Dim Dr As FirebirdSql.Data.FirebirdClient.FbDataReader
    Dim Cn As FirebirdSql.Data.FirebirdClient.FbConnection
    Dim Cmd As FirebirdSql.Data.FirebirdClient.FbCommand

    Private Sub frmBuscaCertificado_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        txtCliente.Way_StringConexao = strConexao
        txtCliente.ID = 0
        txtCliente.Text = "Todos os clientes!"

    End Sub

    Private Sub cmdConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConsultar.Click

        Dim Sq As String

        ' An empty client ID is turned into 0, so the query has no client filter.
        If Trim(txtCliente.ID) = "" Then
            txtCliente.ID = 0
            txtCliente.Text = "Todos os clientes!"
        End If

        ' "00/00/0000" marks a date left unset, so validation is skipped for it.
        If Not (txtData1.Text = "00/00/0000") Then
            If Not (IsDate(txtData1.Text)) Then
                MsgBox("Período de emissão inválido!")
                Exit Sub
            End If
        End If
        If Not (txtData2.Text = "00/00/0000") Then
            If Not (IsDate(txtData2.Text)) Then
                MsgBox("Período de emissão inválido!")
                Exit Sub
            End If
            ' An end date before the start date is rejected only when the start is a valid date.
            If IsDate(txtData1.Text) AndAlso CDate(txtData2.Text) < CDate(txtData1.Text) Then
                MsgBox("Período de emissão inválido!")
                Exit Sub
            End If
        End If

        ' The grid is cleared before the remaining checks. An invalid invoice number below
        ' therefore leaves the grid empty.
        Grade.Rows.Clear()

        Sq = "Select C.ID_CERTIFICADO, C.EMISSAO, C.ID_PESSOA, P.FANTASIA"
        Sq = Sq & " from CERTIFICADOS C, PESSOAS P"
        Sq = Sq & " where"
        Sq = Sq & " C.ID_PESSOA = P.ID_PESSOA"

        If Not (CLng(txtCliente.ID) = 0) Then
            Sq = Sq & " and C.ID_PESSOA = " & CLng(txtCliente.ID).ToString
        End If

        ' The range filter is applied only when the start date is a valid date; a blank end date
        ' leaves the range open.
        If IsDate(txtData1.Text) Then
            Sq = Sq & " and EMISSAO >= " & DataSQL(txtData1.Text)
            If IsDate(txtData2.Text) Then Sq = Sq & " and EMISSAO <= " & DataSQL(txtData2.Text)
        End If

        If Not (txtNotaFiscal.Value = VariantType.Empty) Then
            If Not (IsNumeric(txtNotaFiscal.Text)) Then
                MsgBox("Nota fiscal inválida!")
                Exit Sub
            End If
            Sq = Sq & " and C.NOTAFISCAL = " & CLng(txtNotaFiscal.Text).ToString
        End If

        If Not (Trim(txtPedido.Text) = "") Then
            ' Single quotes are doubled so the text stays one SQL literal. For example, A'B
            ' becomes 'A''B'.
            Sq = Sq & " and C.PEDIDO = '" & Replace(txtPedido.Text, "'", "''") & "'"
        End If

        If Not (Trim(txtCorrida.Text) = "") Then
            ' Correlated subquery that keeps a certificate only if at least one of its items links
            ' to a CORRIDAS row whose name matches. Both sides are upper-cased, so the match
            ' ignores case.
            Sq = Sq & " and (Select COUNT(*) from ITEMCERTIFICADO, CORRIDAS where"
            Sq = Sq & " ITEMCERTIFICADO.ID_CERTIFICADO = C.ID_CERTIFICADO"
            Sq = Sq & " AND ITEMCERTIFICADO.ID_CORRIDA = CORRIDAS.ID_CORRIDA"
            Sq = Sq & " AND UPPER(CORRIDAS.CORRIDA) = '" & Replace(UCase(txtCorrida.Text), "'", "''") & "') > 0"
        End If

        Sq = Sq & " ORDER BY C.ID_CERTIFICADO"

        A = 0
        If EfetuaConsulta(Sq, Cn, Dr) Then
            Do While Dr.Read

                ' After the clear, the row count equals A on each read, so each record adds
                ' exactly one row.
                If Grade.Rows.Count < A + 1 Then
                    Grade.Rows.Add(1)
                End If

                Grade.Rows(A).Cells("ID_CERTIFICADO").Value = Dr("ID_CERTIFICADO").ToString
                ' Keeps only the first ten characters of EMISSAO's text form in the grid.
                Grade.Rows(A).Cells("EMISSAO").Value = Mid(Dr("EMISSAO").ToString, 1, 10)
                Grade.Rows(A).Cells("ID_PESSOA").Value = Dr("ID_PESSOA").ToString
                Grade.Rows(A).Cells("NOME").Value = Dr("FANTASIA").ToString

                A = A + 1

            Loop

            ' The message appears only when the reader returned no rows.
            If Grade.RowCount = 0 Then
                MsgBox("Nenhum certificado encontrado!")
            Else
                Grade.Focus()
            End If

        End If

    End Sub

    Private Sub txtCliente_AntesDeBuscarID(ByRef Cancel As Boolean)

        If Trim(txtCliente.ID) = "" Then
            txtCliente.ID = 0
        End If

        If txtCliente.ID = 0 Then
            Cancel = True
            txtCliente.Text = "Todos os clientes!"
            txtCorrida.Focus()
        End If

    End Sub

    Private Sub Grade_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grade.CellDoubleClick

        ' A row index below zero is a header click and is ignored.
        If e.RowIndex < 0 Then Exit Sub
        Tag = Grade.Rows(e.RowIndex).Cells("ID_CERTIFICADO").Value
        frmCertificados.Id_Retornado = Tag
        Me.Close()

    End Sub

    Private Sub Grade_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grade.KeyDown
        ' CurrentRow is Nothing when the grid has no rows, so Enter does nothing then.
        If e.KeyCode = Keys.Enter AndAlso Grade.CurrentRow IsNot Nothing Then
            Tag = Grade.Rows(Grade.CurrentRow.Index).Cells("ID_CERTIFICADO").Value
            frmCertificados.Id_Retornado = Tag
            Me.Close()
        End If
    End Sub
    Private Sub txtCliente_Load(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Grade_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grade.CellContentClick

    End Sub

    Private Sub txtCliente_AntesDeBuscarID1(ByRef Cancel As Boolean) Handles txtCliente.AntesDeBuscarID
        txtCliente.ID = SoNumeros(txtCliente.ID)
        If Trim(txtCliente.ID) = "" Then
            txtCliente.ID = 0
        End If

        ' Cancel = True stops the client lookup for ID 0, and the description shows the
        ' all-clients text.
        If txtCliente.ID = 0 Then
            Cancel = True
            txtCliente.Descricao = "Todos os clientes"

        End If
    End Sub

    Private Sub txtCliente_Load_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCliente.Load

    End Sub
End Class
