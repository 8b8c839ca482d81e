' Runs a Firebird database backup to the file path in txtNome through the FbBackup service, using
' the shared connection string strConexao. The chosen path is remembered in frmBackup.CFG next to
' the executable. The load handler reads it back, and it is rewritten only after a successful
' backup. After that, Salvar writes WayBackupFB.cfg with the connection settings and the backup
' path. While the backup runs, progress messages are streamed into txtStatus.
Imports BranoLio.ModBranoLio
Imports FirebirdSql.Data.Services
Imports System.Text

Public Class frmBackup

    Private Sub frmBackup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strConfig As String


        strConfig = Application.StartupPath
        ' StartupPath may or may not end in a backslash, so "C:\App" becomes
        ' "C:\App\frmBackup.CFG" either way.
        If strConfig.EndsWith("\") Then
            strConfig = strConfig & "frmBackup.CFG"
        Else
            strConfig = strConfig & "\frmBackup.CFG"
        End If

        If System.IO.File.Exists(strConfig) Then
            Dim fsConfig As System.IO.FileStream
            fsConfig = System.IO.File.Open(strConfig, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            Dim srConfig As System.IO.StreamReader
            ' The file is read as Unicode to match how cmdProcessar_Click writes it, and only its
            ' first line is used. If the file is missing, txtNome keeps its designer value.
            srConfig = New System.IO.StreamReader(fsConfig, Encoding.Unicode)

            Dim strCaminho As String
            strCaminho = srConfig.ReadLine
            Me.txtNome.Text = strCaminho
            srConfig.Close()

        End If
    End Sub

    Private Sub cmdProcessar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProcessar.Click
        Dim strNomeBackup = Me.txtNome.Text
        Dim Backup As New FbBackup

        ' Answering No drops the unused FbBackup and leaves the saved path file untouched.
        If MsgBox("Deseja realmente efetuar o backup?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Backup = Nothing
            Exit Sub
        End If

        Me.txtStatus.Text = ""
        Dim fsConfig As IO.FileStream
        Dim swConfig As IO.StreamWriter
        Dim strConfig As String

        strConfig = Application.StartupPath
        If strConfig.EndsWith("\") Then
            strConfig = strConfig & "frmBackup.CFG"
        Else
            strConfig = strConfig & "\frmBackup.CFG"
        End If

        ' The old path file is deleted before the backup starts, so if Execute throws, no
        ' frmBackup.CFG exists until a later backup succeeds.
        If System.IO.File.Exists(strConfig) Then
            Kill(strConfig)
        End If

        Try
            Me.Cursor = Cursors.WaitCursor
            Backup.ConnectionString = strConexao
            Backup.BackupFiles.Add(New FbBackupFile(strNomeBackup))
            Backup.Verbose = True
            ' Asks the service to ignore transactions in limbo.
            Backup.Options = FbBackupFlags.IgnoreLimbo
            ' Verbose makes the service raise ServiceOutput for each progress line during Execute.
            AddHandler Backup.ServiceOutput, AddressOf ServiceOutput
            Backup.Execute()
            MsgBox("Backup do banco de Dados efetuado com Sucesso!", MsgBoxStyle.Information)
            ' Vamos criar o arquivo de configuração
            fsConfig = System.IO.File.Open(strConfig, IO.FileMode.Create, IO.FileAccess.Write)
            ' The path is written without a trailing newline, and the load handler's ReadLine
            ' returns it whole. Salvar runs next and catches its own errors.
            swConfig = New System.IO.StreamWriter(fsConfig, Encoding.Unicode)
            swConfig.Write(txtNome.Text)
            swConfig.Close()
            fsConfig.Close()

            ' [Salvamos o Nome do Backup no arquivo de Configuração]

            Salvar()

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
            Backup = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Each message replaces txtStatus, so only the latest line stays visible. DoEvents lets the
    ''' form repaint while Execute blocks the UI thread.
    ''' </summary>
    Public Sub ServiceOutput(ByVal sender As Object, _
    ByVal e As ServiceOutputEventArgs)
        Me.txtStatus.Text = e.Message
        Application.DoEvents()
    End Sub

    Private Sub cmdBusca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBusca.Click
        ' Clearing FileName opens the dialog without a preset name. Cancel leaves txtNome
        ' unchanged.
        Me.Dialogo.FileName = ""
        If Me.Dialogo.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.txtNome.Text = Me.Dialogo.FileName
        End If
    End Sub

#Region " Criação e preenchimento do arquivo de Backup "

    ''' <summary>
    ''' Writes six CRLF-terminated lines in a fixed order: data source, port, user, encoded
    ''' password, database path and backup path.
    ''' </summary>
    Private Sub Salvar()
        Dim strArquivoConfig As String
        Dim strConfig As String
        Dim fsConfig As IO.FileStream
        Dim swConfig As IO.StreamWriter

        strConfig = ModBranoLio.Data_Source & vbCrLf
        strConfig = strConfig & ModBranoLio.PORTA & vbCrLf
        strConfig = strConfig & ModBranoLio.UID & vbCrLf
        ' The password is passed through WayCrypt.Crypt with a fixed key rather than written as
        ' is.
        strConfig = strConfig & WayCrypt.Crypt(ModBranoLio.PWD, "MASTERKEY") & vbCrLf
        strConfig = strConfig & ModBranoLio.CAMINHOBANCO & vbCrLf
        strConfig = strConfig & txtNome.Text & vbCrLf

        strArquivoConfig = Application.StartupPath
        If strArquivoConfig.EndsWith("\") Then
            strArquivoConfig = strArquivoConfig & "WayBackupFB.cfg"
        Else
            strArquivoConfig = strArquivoConfig & "\WayBackupFB.cfg"
        End If
        If System.IO.File.Exists(strArquivoConfig) Then
            Kill(strArquivoConfig)
        End If

        Try
            fsConfig = System.IO.File.Open(strArquivoConfig, IO.FileMode.Create, IO.FileAccess.Write)
            swConfig = New IO.StreamWriter(fsConfig, Encoding.Unicode)
            swConfig.Write(strConfig)
            swConfig.Close()
            fsConfig.Close()
        Catch ex As Exception
            ' The error is shown but not rethrown, so the backup's earlier success message still
            ' stands.
            MsgBox("Falha na criação do arquivo de configuração do backup!" & vbCrLf & ex.Message)
        End Try

    End Sub

#End Region

End Class
