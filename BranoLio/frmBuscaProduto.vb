' A product search dialog. The user may pick a supplier through the txtFornecedor lookup control
' and type a corrida value. cmdConsultar then builds a query joining CORRIDAS, PRODUTOS and
' PESSOAS and fills Grade with one row per match. Supplier ID 0 means no supplier filter, and the
' lookup's cancel handler keeps that state. Double-clicking a row or pressing Enter stores the
' row's ID_PRODUTO in the form's Tag and closes the form, so the chosen ID is left in Tag after it
' closes.
Imports System.Data.OleDb
Public Class frmBuscaProduto

    ''' <summary>
    ''' Index of the grid row the fill loop writes next; it is reset to 0 before each query.
    ''' </summary>
    Dim A As Long

    Private Dr As FirebirdSql.Data.FirebirdClient.FbDataReader
    Private Cn As FirebirdSql.Data.FirebirdClient.FbConnection
    Private Cmd As FirebirdSql.Data.FirebirdClient.FbCommand

    Private Sub frmBuscaProduto_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        Me.txtFornecedor.Focus()

    End Sub

    ''' <summary>
    ''' Gives the lookup control its connection string and starts with ID 0, the no-filter state.
    ''' </summary>
    Private Sub frmBuscaCertificado_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.txtFornecedor.Way_StringConexao = strConexao

        Me.txtFornecedor.ID = 0
        Me.txtFornecedor.Text = "Todos os fornecedores!"

    End Sub

    Private Sub cmdConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConsultar.Click


        ' An empty ID is set to 0 so the CLng test below does not fail on an empty value.
        If Trim(Me.txtFornecedor.ID) = "" Then
            Me.txtFornecedor.ID = 0
            Me.txtFornecedor.Text = "Todos os fornecedores!"
        End If


        Grade.Rows.Clear()

        Dim SQL As String
        SQL = "Select P.ID_PRODUTO, P.NOME, F.FANTASIA, C.CORRIDA"
        SQL &= " from CORRIDAS C, PRODUTOS P, PESSOAS F"
        SQL &= " where"
        SQL &= " C.ID_PRODUTO = P.ID_PRODUTO"
        SQL &= " AND C.ID_PESSOA = F.ID_PESSOA"

        If Trim(txtCorrida.Text) <> "" Then
            ' Both sides are upper-cased, so the corrida match ignores case, and single quotes are
            ' doubled so the typed text stays inside the SQL literal.
            SQL &= " AND UPPER(C.CORRIDA) = '" & Replace(UCase(txtCorrida.Text), "'", "''") & "'"
        End If

        ' Only a nonzero supplier ID adds this filter; with 0, corridas from all suppliers are
        ' listed.
        If CLng(txtFornecedor.ID) <> 0 Then
            SQL &= " and C.ID_PESSOA = " & CLng(txtFornecedor.ID)
        End If

        SQL &= " ORDER BY P.NOME, C.CORRIDA"

        A = 0

        Grade.Rows.Clear()

        ' Rows are read from Dr only when EfetuaConsulta returns True.
        If EfetuaConsulta(SQL, Cn, Dr) = True Then
            Do While Dr.Read()

                ' The grid grows one row at a time so row A exists before its cells are set; on
                ' the third record A is 2 and Rows.Count is 2, so one row is added.
                If Grade.Rows.Count < A + 1 Then
                    Grade.Rows.Add(1)
                End If

                Grade.Rows(A).Cells("ID_PRODUTO").Value = Dr("ID_PRODUTO").ToString()
                Grade.Rows(A).Cells("NOME").Value = Dr("NOME").ToString()
                Grade.Rows(A).Cells("FANTASIA").Value = Dr("FANTASIA").ToString()
                Grade.Rows(A).Cells("CORRIDA").Value = Dr("CORRIDA").ToString()

                A += 1

            Loop

            ' With no records, the grid stays empty after the Clear above, so the message is
            ' shown.
            If Grade.RowCount = 0 Then
                MsgBox("Nenhum produto encontrado!")
            Else
                Grade.Focus()
            End If

        End If

    End Sub

    Private Sub txtFornecedor_AntesDeBuscarID(ByRef Cancel As Boolean)

        If Trim(Me.txtFornecedor.ID) = "" Then
            Me.txtFornecedor.ID = 0
        End If

        If CDbl(Me.txtFornecedor.ID) = 0 Then
            Cancel = True
            Me.txtFornecedor.Text = "Todos os fornecedores!"
            Me.txtCorrida.Focus()
            Exit Sub

        End If

    End Sub

    Private Sub Grade_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grade.CellDoubleClick

        ' RowIndex is -1 for the header row, so double-clicks there are ignored.
        If e.RowIndex >= 0 Then
            Me.Tag = Grade.Rows(e.RowIndex).Cells("ID_PRODUTO").Value()
            Me.Close()
        End If

    End Sub

    Private Sub Grade_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grade.KeyDown

        If e.KeyCode = Keys.Enter Then

            If Grade.Rows.Count > 0 Then
                ' Enter takes the product ID from whichever row is current.
                Me.Tag = Grade.Rows(Grade.CurrentRow.Index).Cells("ID_PRODUTO").Value()
                Me.Close()
            End If

        End If

    End Sub

    Private Sub txtFornecedor_AntesDeBuscarID1(ByRef Cancel As Boolean) Handles txtFornecedor.AntesDeBuscarID

        ' A zero or empty code cancels the lookup and shows all suppliers instead of searching for
        ' supplier 0.
        If Trim(Me.txtFornecedor.ID) = "" Then
            Me.txtFornecedor.ID = 0
        End If
        If CDbl(Me.txtFornecedor.ID) = 0 Then

            Cancel = True
            Me.txtFornecedor.ID = 0
            Me.txtFornecedor.Descricao = "Todos os fornecedores!"
            Exit Sub

        End If

    End Sub

    Private Sub Grade_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grade.CellContentClick

    End Sub

    Private Sub txtFornecedor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFornecedor.Load

    End Sub
End Class
