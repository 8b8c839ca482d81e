' A Firebird SQL console form. Loading it fills a combo box with the database's tables, and
' choosing a table shows that table's column metadata in a grid. The process button runs the typed
' text, showing rows in a result grid or executing it as a command. Each handler opens its own
' connection from strConexao and closes it in Finally, so no connection is shared between events.
Imports FirebirdSql.Data.FirebirdClient

Public Class frmSQL

    Private Sub frmSQL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Conexao As FbConnection
        Dim dt As DataTable

        Try
            Conexao = New FbConnection(strConexao)
            Conexao.Open()

            ' The "Tables" schema collection returns one row per table, and DisplayMember shows
            ' its Table_Name column.
            dt = Conexao.GetSchema("Tables")
            cmbTabelas.DataSource = dt
            cmbTabelas.DisplayMember = "Table_Name"

        Catch ex As Exception
            MsgBox("Falha na conexão com o banco de dados!" & vbCrLf & ex.Message)
        Finally
            If Conexao IsNot Nothing Then Conexao.Close()
        End Try
    End Sub

    Private Sub cmbTabelas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTabelas.Click

    End Sub

    Private Sub cmbTabelas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTabelas.SelectedIndexChanged
        Dim Conexao As FbConnection
        Dim Restricoes() As String = {"PRODUTOS", "PRODUTOS", "PRODUTOS"}
        Dim dt As DataTable

        ' The array's initial values are always replaced by the selected table name. GetSchema
        ' applies these positional restrictions to filter the "Columns" collection.
        Restricoes(0) = cmbTabelas.Text
        Restricoes(1) = cmbTabelas.Text
        Restricoes(2) = cmbTabelas.Text

        Try
            Conexao = New FbConnection(strConexao)
            Conexao.Open()
            dt = Conexao.GetSchema("Columns", Restricoes)

            Grade.DataSource = dt
            Grade.Refresh()
            ' Hides schema columns 0, 1, 2 and 5. A result with fewer than six columns throws here
            ' and ends in the message box below.
            Grade.Columns(0).Visible = False
            Grade.Columns(1).Visible = False
            Grade.Columns(2).Visible = False
            Grade.Columns(5).Visible = False
        Catch ex As Exception
            MsgBox("Falha na conexão com o banco de dados!" & vbCrLf & ex.Message)
        Finally
            If Conexao IsNot Nothing Then Conexao.Close()
        End Try

    End Sub

    Private Sub cmdProcessar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProcessar.Click
        Dim Conexao As FbConnection
        Dim ComandoSQL As FbCommand
        Dim Resultado As FbDataAdapter
        Dim dts As New DataSet

        Try
            Conexao = New FbConnection(strConexao)
            Conexao.Open()

            grdResultado.DataSource = Nothing
            grdResultado.Refresh()

            ' This is a case-insensitive substring test, so any text containing SELECT anywhere
            ' takes the adapter path.
            If InStr(UCase(txtComando.Text), "SELECT") > 0 Then
                If Not dts Is Nothing Then
                    dts.Clear()
                End If

                Resultado = New FbDataAdapter(txtComando.Text, Conexao)
                Resultado.Fill(dts, "Tabela")
                ' Binds the table that Fill created under the name "Tabela".
                grdResultado.DataSource = dts.Tables("Tabela")
                grdResultado.Refresh()
            Else
                ComandoSQL = Conexao.CreateCommand
                ComandoSQL.CommandText = txtComando.Text
                ComandoSQL.ExecuteNonQuery()
                MsgBox("Comando executado!")
            End If


        Catch ex As Exception
            MsgBox("Falha na execução!" & vbCrLf & ex.Message)
        Finally
            ' If the connection constructor threw, Conexao is still Nothing and Close is skipped.
            If Conexao IsNot Nothing Then Conexao.Close()
        End Try

    End Sub

    Private Sub cmdLimpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLimpar.Click
        If MsgBox("Deseja limpar o comando SQL?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            txtComando.Text = ""
        End If
    End Sub

End Class
