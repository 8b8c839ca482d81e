Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports FirebirdSql.Data.FirebirdClient

Public Class frmBrowse
    Public SQL As String
    ' The code for the @ID parameter of a query by code.
    Public ID As String

    Public strConexao As Object
    'Declarar, no form que chama o BROWSE, um 'Public strConexao AS Object'
    'Declarar, no form, um objeto TipoBancoDados para saber qual banco de dados deve ser acessado (SQLServer, FireBird ou OLEDB)
    Public Ws_TipoConexao As TipoBancoDados = TipoBancoDados.SQLServer
    Enum TipoBancoDados
        SQLServer
        FireBird
        OLEDB
    End Enum


    Dim DSet As New DataSet
    Dim ConnSQL As SqlConnection
    Dim ConnIB As FbConnection
    Dim ConnOLEDB As OleDbConnection
    Dim DadpSQL As SqlDataAdapter
    Dim DadpIB As FbDataAdapter
    Dim DadpOLEDB As OleDbDataAdapter


    Private Sub frmBrowse_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Activated fires every time the window regains focus, and the query is run on the first
        ' one only: SQL is emptied after it. An empty or Nothing SQL skips it.
        If Trim(SQL) <> "" Then
            Consultar()
            SQL = ""
        End If

    End Sub

    Private Sub frmBrowse_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
    End Sub

    ''' <summary>
    ''' Only the connection for the chosen type is created. Ws_TipoConexao and strConexao must be
    ''' set before the form is shown, or the later Fill fails and the message box appears.
    ''' </summary>
    Private Sub frmBrowse_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        If Ws_TipoConexao = TipoBancoDados.SQLServer Then
            ConnSQL = New SqlConnection(strConexao)
        ElseIf Ws_TipoConexao = TipoBancoDados.FireBird Then
            ConnIB = New FbConnection(strConexao)
        ElseIf Ws_TipoConexao = TipoBancoDados.OLEDB Then
            ConnOLEDB = New OleDbConnection(strConexao)
        End If
    End Sub

    Sub Consultar()
        Try
            'DSet - variável declarada mais acima (Dim DSet As New Dataset)
            DSet.Clear()

            If Ws_TipoConexao = TipoBancoDados.SQLServer Then
                DadpSQL = New SqlDataAdapter(SQL, ConnSQL)
                If InStr(SQL, "@ID") > 0 Then DadpSQL.SelectCommand.Parameters.AddWithValue("@ID", ID)
                ' Fill opens a closed connection and returns it to its earlier state, so Close
                ' leaves it closed either way.
                DadpSQL.Fill(DSet, "Registros")
                ConnSQL.Close()
            ElseIf Ws_TipoConexao = TipoBancoDados.FireBird Then
                DadpIB = New FbDataAdapter(SQL, ConnIB)
                If InStr(SQL, "@ID") > 0 Then DadpIB.SelectCommand.Parameters.AddWithValue("@ID", ID)
                DadpIB.Fill(DSet, "Registros")
                ConnIB.Close()
            ElseIf Ws_TipoConexao = TipoBancoDados.OLEDB Then
                DadpOLEDB = New OleDbDataAdapter(Replace(SQL, "@ID", "?"), ConnOLEDB)
                If InStr(SQL, "@ID") > 0 Then DadpOLEDB.SelectCommand.Parameters.AddWithValue("@ID", ID)
                DadpOLEDB.Fill(DSet, "Registros")
                ConnOLEDB.Close()
            End If

            'Popula a grid com as colunas do DataSet
            If Grade.DataSource Is Nothing Then
                Grade.Rows.Clear()
            End If
            With Grade
                .DataSource = DSet.Tables(0)
                .Refresh()
            End With

            If Ws_TipoConexao = TipoBancoDados.SQLServer Then
                DadpSQL.Dispose()
            ElseIf Ws_TipoConexao = TipoBancoDados.FireBird Then
                DadpIB.Dispose()
            ElseIf Ws_TipoConexao = TipoBancoDados.OLEDB Then
                DadpOLEDB.Dispose()
            End If

        Catch ex As Exception
            MsgBox("Falha na leitura do cadastro!" & vbCrLf & ex.Message)
        End Try
    End Sub

    Private Sub Grade_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grade.CellDoubleClick
        ' A double-click on the column header gives RowIndex -1.
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        ' Rows whose first cell is blank are not picked. Convert.ToString turns Nothing and a
        ' database null into "".
        If Trim(Convert.ToString(Grade.Rows(e.RowIndex).Cells(0).Value)) <> "" Then
            lblLinha.Text = e.RowIndex
            Id_Browse = Grade.Rows(e.RowIndex).Cells(Coluna_ID).Value
            Me.Close()
        End If
    End Sub

    Private Sub Grade_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grade.KeyDown
        ' CurrentRow is Nothing when the query returned no rows.
        If e.KeyCode = Keys.Enter AndAlso Grade.CurrentRow IsNot Nothing Then

            lblLinha.Text = Grade.CurrentRow.Index.ToString
            Id_Browse = Grade.Rows(Grade.CurrentRow.Index).Cells(Coluna_ID).Value
            Me.Close()
        End If
    End Sub

    Private Sub Grade_RowValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grade.RowValidated
        lblLinha.Text = e.RowIndex

    End Sub

    Private Sub Grade_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Grade.KeyPress
        ' The Escape character code equals Keys.Escape, 27. Setting Handled stops the key from
        ' going further.
        If Asc(e.KeyChar) = Keys.Escape Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub txtConsulta_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtConsulta.TextChanged

    End Sub

    Private Sub Grade_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grade.CellContentClick

    End Sub
End Class

Module ModBrowse
    ' Shared by GaltaDex and frmBrowse: the picked row's id and the column that holds it.
    Public Id_Browse As String
    Public Coluna_ID As Integer
End Module
