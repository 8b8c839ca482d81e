Imports FirebirdSql.Data.FirebirdClient

''' <summary>
''' The test database that test.sh creates from the schema, and the program's access to it.
''' </summary>
Public Module Banco
    ''' <summary>
    ''' If with two arguments yields the environment variable when it is set, and the /tmp path when
    ''' it is Nothing.
    ''' </summary>
    Public ReadOnly Caminho As String = If(Environment.GetEnvironmentVariable("BRANOLIO_TEST_DB"), "/tmp/branolio-test.fdb")

    Public Sub Conecta()
        ModBranoLio.Data_Source = "localhost"
        ModBranoLio.PORTA = "3050"
        ModBranoLio.UID = "SYSDBA"
        ModBranoLio.PWD = "masterkey"
        ModBranoLio.CAMINHOBANCO = Caminho
        ' Tests point other connections elsewhere by replacing Caminho inside this string, so the
        ' path must appear in it verbatim.
        ModBranoLio.strConexao = "User=SYSDBA;Password=masterkey;Database=" & Caminho & ";DataSource=localhost;Port=3050;Dialect=3;"
    End Sub

    Public Function Executa(ByVal SQL As String) As Object
        Conecta()
        Using Cn As New FbConnection(ModBranoLio.strConexao)
            Cn.Open()
            Using Cmd As New FbCommand(SQL, Cn)
                ' Only text that starts with SELECT, ignoring case and leading spaces, returns the
                ' first column of the first row; other statements run and return Nothing. Each
                ' call resets the globals and opens and closes its own connection.
                If SQL.Trim.ToUpper.StartsWith("SELECT") Then Return Cmd.ExecuteScalar()
                Cmd.ExecuteNonQuery()
            End Using
        End Using
        Return Nothing
    End Function
End Module
