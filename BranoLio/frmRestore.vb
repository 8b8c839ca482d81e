' Restores a Firebird database from a backup file the user picks. On load, the path box is filled
' from the first line of a Unicode-encoded config file in the startup folder, and the browse
' button can replace that path. Processing asks for confirmation, then runs a verbose Firebird
' restore with the connection string strConexao. Progress messages stream into the status box
' through ServiceOutput.
Imports FirebirdSql.Data.Services

Public Class frmRestore

    Private Sub frmRestore_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '/// Caminho e nome do arquivo
        Dim codificacao As System.Text.Encoding = System.Text.Encoding.Unicode
        Dim Arquivo As String
        Arquivo = Application.StartupPath
        ' Checking for a trailing backslash keeps the separator single, so "C:\App" becomes
        ' "C:\App\frmBackup.CFG".
        If Arquivo.EndsWith("\") = True Then
            Arquivo = Arquivo + "frmBackup.CFG"
        Else
            Arquivo = Arquivo + "\frmBackup.CFG"
        End If

        '/// Ver se existe o Arquivo
        If System.IO.File.Exists(Arquivo) Then
            'Le o Arquivo
            Dim fstr As System.IO.FileStream
            Dim sr As System.IO.StreamReader
            Dim linha As String

            fstr = System.IO.File.Open(Arquivo, IO.FileMode.Open, IO.FileAccess.Read)
            sr = New System.IO.StreamReader(fstr, codificacao)

            ' Only the first line is read, and it becomes the default backup path.
            linha = sr.ReadLine
            txtNome.Text = linha
            sr.Close()
        End If

    End Sub

    Private Sub cmdProcessar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProcessar.Click
        Dim Arquivo As String = txtNome.Text
        Dim fbRestore As New FbRestore

        '/// Perguntar se tem certeza
        If MsgBox("Deseja realmente RESTAURAR o backup?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            fbRestore = Nothing
            Exit Sub
        End If

        '/// Variáveis
        txtStatus.Text = ""

        Try
            Me.Cursor = Cursors.WaitCursor
            fbRestore.ConnectionString = strConexao
            fbRestore.BackupFiles.Add(New FbBackupFile(Arquivo))
            fbRestore.Verbose = True
            ' Create plus Replace lets the restore build a new database or overwrite an existing
            ' one.
            fbRestore.Options = FbRestoreFlags.Create Or FbRestoreFlags.Replace
            ' Each verbose message from the service is routed to ServiceOutput while Execute runs.
            AddHandler fbRestore.ServiceOutput, AddressOf Me.ServiceOutput
            fbRestore.Execute()
            MsgBox("Banco de Dados restaurado com Sucesso!", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
            fbRestore = Nothing
        End Try

    End Sub

    Public Sub ServiceOutput(ByVal sender As Object, ByVal e As ServiceOutputEventArgs)
        txtStatus.Text = e.Message
        ' DoEvents lets the form repaint the status text while Execute is still running.
        Application.DoEvents()
    End Sub

    Private Sub cmdBusca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBusca.Click
        ' Clearing the file name keeps the dialog from preselecting the previous choice.
        Dialogo.FileName = ""

        If Dialogo.ShowDialog() = DialogResult.OK Then
            txtNome.Text = Dialogo.FileName
        End If
    End Sub

End Class
