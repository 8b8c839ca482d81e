' Lets the user pick a product, lists that product's Corridas rows (joined to Pessoas) in Grade,
' and returns the chosen row when the form closes. Grade.Tag holds the index of the selected row,
' with 9999999999 meaning none; RowEnter and the post-read preselection both write it. OK copies
' that index to cmdOK.Tag and sets Me.Tag to 1, while Retornar sets Me.Tag to 0, so the caller
' reads both Tags after the form closes.
Imports FirebirdSql.Data.FirebirdClient


Public Class frmItemCertificado

    Private Sub frmItemCertificado_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The connection string must be set before the lookup below runs. If the caller prefilled
        ' txtId_Corrida, the grid loads at once so that row can be preselected.
        txtProduto.Way_StringConexao = strConexao
        If txtId_Corrida.Text <> "" Then
            Call txtProduto_AposLeitura()
        End If

    End Sub

    Private Sub txtProduto_AntesDeBuscarID(ByRef Cancel As Boolean) Handles txtProduto.AntesDeBuscarID
        ' Keeps only digits. If none remain, ID becomes 0, so the lookup always gets a number.
        txtProduto.ID = SoNumeros(txtProduto.ID)
        If Trim(txtProduto.ID) = "" Then
            txtProduto.ID = 0
        End If
    End Sub

    Private Sub txtProduto_AposLeitura() Handles txtProduto.AposLeitura
        Dim I As Integer = 0
        ' Rows are cleared first, so each reader row grows the grid by exactly one row.
        Grade.Rows.Clear()
        SQL = "Select C.Id_Corrida, P.Nome as NomePessoa, C.Corrida,"
        SQL = SQL & " C.Especificacao, C.PadraoDim"
        SQL = SQL & " from Corridas C, Pessoas P where"
        SQL = SQL & " C.Id_Produto = " & Val(txtProduto.ID)
        SQL = SQL & " and C.Id_Pessoa = P.Id_Pessoa"
        ' Highest Id_Corrida comes first, so row 0 is the newest entry.
        SQL = SQL & " order by Id_Corrida desc"
        ' Cn and Dr are passed in, and Dr is read afterward, so this call must leave Dr positioned
        ' on the result.
        If EfetuaConsulta(SQL, Cn, Dr) Then
            While Dr.Read
                If Grade.Rows.Count < (I + 1) Then
                    Grade.Rows.Add(1)
                End If
                Grade.Rows(I).Cells("Id_Corrida").Value = Dr("Id_Corrida").ToString
                Grade.Rows(I).Cells("NomePessoa").Value = Dr("NomePessoa").ToString
                Grade.Rows(I).Cells("Corrida").Value = Dr("Corrida").ToString
                Grade.Rows(I).Cells("Especificacao").Value = Dr("Especificacao").ToString
                Grade.Rows(I).Cells("PadraoDim").Value = Dr("PadraoDim").ToString
                Grade.Rows(I).Selected = False
                I = I + 1
            End While
            ' Mono raises no RowEnter for a click on the current cell, so no cell stays current.
            Grade.CurrentCell = Nothing
            ' OK is usable only when the query succeeded.
            cmdOK.Enabled = True
            If Trim(txtId_Corrida.Text) <> "" Then
                For I = 0 To Grade.Rows.Count - 1
                    ' Example: if txtId_Corrida is "15" and the third row holds Id_Corrida 15,
                    ' Grade.Tag becomes 2 and the method returns.
                    If Grade.Rows(I).Cells("Id_Corrida").Value.ToString = txtId_Corrida.Text Then
                        Grade.Rows(I).Cells("NomePessoa").Selected = True
                        Grade.Rows(I).Selected = True
                        Grade.Tag = I
                        Exit Sub
                    End If
                Next
            Else
                ' Sentinel that cmdOK_Click rejects as "no row chosen".
                Grade.Tag = 9999999999
            End If
        Else
            cmdOK.Enabled = False
        End If
    End Sub


    Private Sub txtProduto_GotFocus(ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles txtProduto.GotFocus
        ' Clears any earlier row index whenever the product field is entered again.
        cmdOK.Tag = ""
    End Sub


    Private Operacao As String

    Private Sub txtProduto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtProduto.Load

    End Sub


    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        If txtQuantidade.Value = VariantType.Empty Then
            MsgBox("Digite a quantidade do produto!")
            txtQuantidade.Focus()
            Exit Sub
        End If
        ' Blocks confirmation while no row is chosen.
        If Grade.Tag = "9999999999" Then
            MsgBox("Selecione uma corrida!")
            Exit Sub
        End If
        cmdOK.Tag = Grade.Tag
        ' A Tag of 1 tells the caller the choice was confirmed.
        Me.Tag = 1
        Me.Close()
    End Sub

    Private Dr As FbDataReader
    Private Cn As FbConnection
    Private Cmd As FbCommand
    Private Mostrando As Boolean
    Private SQL As String
    Public CodCorrida As String

    Private Sub Grade_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grade.CellContentClick

    End Sub

    Private Sub Grade_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grade.RowEnter
        ' Tracks the row the user moves to, so OK returns it.
        Grade.Tag = e.RowIndex
    End Sub

    Private Sub cmdRetornar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRetornar.Click
        ' A Tag of 0 tells the caller nothing was chosen.
        Me.Tag = 0
        Me.Close()
    End Sub

    Private Sub cmdBuscaProduto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuscaProduto.Click
        ' The search form leaves its Tag at "0" when nothing is picked; otherwise the Tag holds
        ' the product ID.
        frmBuscaProduto.Tag = "0"
        frmBuscaProduto.Grade.Rows.Clear()
        frmBuscaProduto.txtFornecedor.ID = 0 'Seleciona o Fornecedor default
        frmBuscaProduto.txtFornecedor.Text = "Todos os fornecedores"
        frmBuscaProduto.txtCorrida.Text = ""
        frmBuscaProduto.ShowDialog()
        If frmBuscaProduto.Tag <> "0" Then
            txtProduto.ID = frmBuscaProduto.Tag
            txtProduto.Refresh()
            Me.Focus()
        End If
    End Sub

End Class
