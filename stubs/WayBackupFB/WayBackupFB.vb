' Stand-in for the maker's separate backup tool, WayBackupFB.exe, which BranoLio starts from its
' folder for Restauração (then ends, so that the database is free). It reads WayBackupFB.cfg as
' frmBackup.Salvar writes it and restores that backup file over that database with FirebirdClient's
' FbRestore (Create + Replace), the calls frmRestore makes. Progress lines go to the console.
Imports FirebirdSql.Data.Services

Module WayBackupFB

    ' BranoLio starts it as "<folder>\WayBackupFB.exe"; under Mono the base directory then misses the
    ' last folder, so the folder comes from the exe's own path and the libraries beside it from there.
    Private ReadOnly Pasta As String = IO.Path.GetDirectoryName(Reflection.Assembly.GetEntryAssembly().Location.Replace("\", "/"))

    Function Main() As Integer
        AddHandler AppDomain.CurrentDomain.AssemblyResolve, AddressOf Resolve
        Return Restaura()
    End Function

    Private Function Resolve(ByVal sender As Object, ByVal e As ResolveEventArgs) As Reflection.Assembly
        Dim Dll As String = IO.Path.Combine(Pasta, New Reflection.AssemblyName(e.Name).Name & ".dll")
        Return If(IO.File.Exists(Dll), Reflection.Assembly.LoadFrom(Dll), Nothing)
    End Function

    Private Sub Progresso(ByVal sender As Object, ByVal e As ServiceOutputEventArgs)
        Console.WriteLine(e.Message)
    End Sub

    <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.NoInlining)>
    Private Function Restaura() As Integer
        Dim Linhas() As String = IO.File.ReadAllLines(IO.Path.Combine(Pasta, "WayBackupFB.cfg"), System.Text.Encoding.Unicode)
        ' Server, port, user, password (WayCrypt), database, backup file.
        Dim Senha As String = New WindowsControlLibrary11.WayCrypt().DeCrypt(Linhas(3), "MASTERKEY")
        Dim Restauracao As New FbRestore
        Restauracao.ConnectionString = "User=" & Linhas(2) & ";Password=" & Senha & ";Database=" & Linhas(4) &
            ";DataSource=" & Linhas(0) & ";Port=" & Linhas(1) & ";Dialect=3;"
        Restauracao.BackupFiles.Add(New FbBackupFile(Linhas(5)))
        Restauracao.Verbose = True
        Restauracao.Options = FbRestoreFlags.Create Or FbRestoreFlags.Replace
        AddHandler Restauracao.ServiceOutput, AddressOf Progresso
        Try
            Restauracao.Execute()
            Console.WriteLine("Banco de Dados restaurado com Sucesso!")
            Return 0
        Catch ex As Exception
            Console.WriteLine("Falha na restauração: " & ex.Message)
            Return 1
        End Try
    End Function

End Module
