' Main window. On load it reads the database settings, builds the connection string, loads the
' company record, decides demo mode and checks the database version. Its buttons then open the
' other forms. BranoLio.cfg, beside the executable, is read as Unicode with one setting per line;
' if it is missing, frmConfigDB must supply the settings. Order matters: strConexao is built only
' after the path is resolved, Carrega_Empresa needs the connection, and the key check needs the
' company record. Restore and update hand over to external programs and end this one.
Imports System.IO
Imports System.Text
Public Class frmMenu

    Public AtivouRegistro As Boolean
    ''' <summary>
    ''' F12 opens frmSQL only while Clicou is True. Clicks on lblWay2 toggle it, so an odd number of
    ''' clicks arms the shortcut.
    ''' </summary>
    Private Sub frmMenu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F12 And Clicou = True Then
            frmSQL.Show()
        End If
    End Sub

    Private Sub frmMenu_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        Me.mnuConfigurar.Visible = False
    End Sub

    ''' <summary>
    ''' Centres both labels horizontally and the central panel both ways. It stretches cmdVazio to
    ''' 10 pixels short of the right edge and widens the picture past the form's width.
    ''' </summary>
    Private Sub frmMenu_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.PictureBox1.Width = Me.Width + 100
        Me.cmdVazio.Width = Me.Width - Me.cmdVazio.Location.X - 10
        Dim Posicao_X As Integer
        Dim Posicao_Y As Integer
        Posicao_X = (Me.Width - Me.lblWay1.Width) / 2
        Me.lblWay1.Location = New Point(Posicao_X, Me.lblWay1.Location.Y)
        Posicao_X = (Me.Width - Me.lblWay2.Width) / 2
        Me.lblWay2.Location = New Point(Posicao_X, Me.lblWay2.Location.Y)
        Posicao_X = (Me.Width - Me.pnCentro.Width) / 2
        Posicao_Y = (Me.Height - Me.pnCentro.Height) / 2
        Me.pnCentro.Location = New Point(Posicao_X, Posicao_Y)
    End Sub
    Private Sub mnuConfigurar_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.mnuConfigurar.Hide()
    End Sub

    Private Sub mnuConfigurar_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.mnuConfigurar.Hide()
    End Sub
    Private Sub cmdConfigurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConfigurar.Click

    End Sub

    ''' <summary>
    ''' The configuration submenu shows while the pointer is over cmdConfigurar. It is hidden again
    ''' when the pointer enters the form itself or the Clientes or Produtos buttons, or when
    ''' Retornar is clicked.
    ''' </summary>
    Private Sub cmdConfigurar_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdConfigurar.MouseEnter
        Me.mnuConfigurar.Visible = True
    End Sub

    Private Sub frmMenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Sets dd/MM/yyyy before any dates are handled, which is the layout DataSQL slices by
        ' position.
        AjustaDataAbreviada()
        ' Verifica parametros iniciais
        Dim strPath As String
        Dim bs As FileStream
        Dim sr As StreamReader
        Dim aline As String
        ' Arquivo de Parametros
        strPath = ModBranoLio.AppPath() + "BranoLio.cfg"
        If System.IO.File.Exists(strPath) Then
            bs = File.Open(strPath, FileMode.Open, FileAccess.Read)
            sr = New StreamReader(bs, System.Text.Encoding.Unicode)
            ' LINHA 1 - SERVIDOR
            aline = sr.ReadLine()
            ModBranoLio.Data_Source = aline
            aline = sr.ReadLine()
            ModBranoLio.PORTA = aline
            aline = sr.ReadLine()
            ' LINHA 3 - USERSYSTEM
            ModBranoLio.UID = aline
            aline = sr.ReadLine()
            ' LINHA 4 - PASSWORD
            ModBranoLio.PWD = Me.Crypt.DeCrypt(aline, "MASTERKEY")
            aline = sr.ReadLine()
            ' LINHA 5 - CAMINHO
            ModBranoLio.CAMINHOBANCO = aline
            aline = sr.ReadLine()
            ' LINHA 6 - PASTA DOS BANCOS
            sr.Close()
            bs.Close()
        Else
            MsgBox("Será necessário configurar o acesso ao banco de dados.")
            frmConfigDB.ShowDialog()
            ' A Tag of 0 after the dialog closes ends the program at once, because there are no
            ' settings to connect with.
            If frmConfigDB.Tag = 0 Then
                End
            End If
            ' Clearing the default instance makes the next use of frmConfigDB create a fresh form.
            frmConfigDB = Nothing
        End If
        ' ACERTA STRING DE CONEXÃO AO BANCO, CASO O CAMINHO NAO CONTENHA O SERVIDOR
        If InStr(ModBranoLio.CAMINHOBANCO, "\") = 0 And InStr(ModBranoLio.CAMINHOBANCO, "/") = 0 Then
            strPath = Application.StartupPath
            If strPath.EndsWith("\") Then
                strPath = strPath + ModBranoLio.CAMINHOBANCO
            Else
                strPath = strPath + "\" + ModBranoLio.CAMINHOBANCO
            End If
            ModBranoLio.CAMINHOBANCO = strPath
        End If


        Me.lblBanco.Text = ModBranoLio.CAMINHOBANCO
        ' Montagem da string de conexão ao banco é do banco supervisor

        ModBranoLio.strConexao = "User=" & ModBranoLio.UID & ";Password=" & ModBranoLio.PWD & ";Database=" & ModBranoLio.CAMINHOBANCO & _
        ";DataSource=" & ModBranoLio.Data_Source & ";Port=" & ModBranoLio.PORTA & ";Dialect=3;"
        ' testa a conexao, se nao houver nada gravado, nem tenta
        If ModBranoLio.Testa_Conexao() = True Then
            ModBranoLio.Carrega_Empresa()
        Else
            ModBranoLio.FichaEmpresa.Nome = "DEMONSTRAÇÃO DO SISTEMA"
            ModBranoLio.FichaEmpresa.CNPJ = "00000000000000"
            ModBranoLio.FichaEmpresa.Chave = "99991-99990"
        End If

        Me.lblNomeEmpresa.Text = ModBranoLio.FichaEmpresa.Nome
        Me.BringToFront()
        ' Mono stacks the header picture over these two buttons of the top bar.
        Me.cmdObservacoes.BringToFront()
        Me.cmdAtualizar.BringToFront()
        Dim ChaveTeste As String
        ' Demo mode is on unless the stored key equals the one derived from the company name and
        ' CNPJ.
        ChaveTeste = Monta_Chave()
        If ModBranoLio.FichaEmpresa.Chave <> ChaveTeste Then
            ModBranoLio.Demonstracao = True
        Else
            ModBranoLio.Demonstracao = False
        End If
        Me.cmdAtivar.Visible = ModBranoLio.Demonstracao
        Me.lblDemonstracao.Visible = ModBranoLio.Demonstracao
        ' Runs last, once the connection string and company data are set.
        Verifica_Versao()
    End Sub

    Private Sub Verifica_Versao()
        Dim cn As New FirebirdSql.Data.FirebirdClient.FbConnection
        Dim dtr As FirebirdSql.Data.FirebirdClient.FbDataReader
        Dim resp As Boolean
        Dim intVersao As Integer = 0
        ' The silent read means a missing CONFIGURACAO table or a failed connection leaves the
        ' version at 0. That is below any positive label version, so the update form opens.
        ' lblVersaoBanco must hold an integer, or CInt throws.
        resp = ModBranoLio.Ler_RegistroSilent("Select VersaoBanco from CONFIGURACAO", cn, dtr)
        If resp = True Then
            intVersao = CInt(dtr.Item("VersaoBanco"))
        End If
        If dtr IsNot Nothing Then dtr.Close()
        cn.Close()
        If intVersao < CInt(Me.lblVersaoBanco.Text) Then
            frmAtuBanco.txtVersaoAtual.Text = intVersao
            frmAtuBanco.txtVersaoNova.Text = Me.lblVersaoBanco.Text
            frmAtuBanco.Tag = 0 ' Indica que nenhuma versao foi atualizada
            frmAtuBanco.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Sums the character codes of the company name up to its first space, counting a space at
    ''' position 1, and doubles the total for the first part. It then adds the codes of the CNPJ
    ''' digits to that doubled total and doubles again for the second part. A name "AB CORP" gives
    ''' 65+66=131, doubled to 262; CNPJ digits "00" add 48+48 to make 358, doubled to 716, so the
    ''' key is "262-716". An empty name is first replaced by the demo name inside FichaEmpresa
    ''' itself.
    ''' </summary>
    Public Function Monta_Chave() As String
        Dim pos As Long
        Dim letra As String
        Dim nomeGeraChave As String
        Dim nomeNumeros As String = ModBranoLio.SoNumeros(ModBranoLio.FichaEmpresa.CNPJ)
        Dim resultado As String
        Dim resultado2 As Long = 0
        If Trim(ModBranoLio.FichaEmpresa.Nome) = "" Then
            ModBranoLio.FichaEmpresa.Nome = "DEMONSTRAÇÃO DO SISTEMA"
        End If
        For pos = 1 To Len(ModBranoLio.FichaEmpresa.Nome)
            letra = Mid$(ModBranoLio.FichaEmpresa.Nome, pos, 1)
            If letra = " " And pos > 1 Then
                Exit For
            End If
            resultado2 = resultado2 + Asc(letra)
        Next pos
        resultado2 = resultado2 * 2
        nomeGeraChave = resultado2.ToString + "-"
        For pos = 1 To Len(nomeNumeros)
            letra = Mid$(nomeNumeros, pos, 1)
            resultado2 = resultado2 + Asc(letra)
        Next pos
        resultado2 = resultado2 * 2
        nomeGeraChave = nomeGeraChave + resultado2.ToString
        resultado = nomeGeraChave
        Return resultado
    End Function

    Private Sub cmdRetornar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRetornar.Click
        Me.mnuConfigurar.Visible = False
    End Sub

    Private Sub cmdClientes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClientes.Click
        frmClientes.WindowState = FormWindowState.Normal
        frmClientes.BringToFront()
        frmClientes.Show()
        frmClientes.Focus()
    End Sub

    Private Sub cmdClientes_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClientes.MouseEnter
        Me.mnuConfigurar.Visible = False
    End Sub

    Private Sub cmdProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProdutos.Click
        frmProdutos.WindowState = FormWindowState.Normal
        frmProdutos.BringToFront()
        frmProdutos.Show()
        frmProdutos.Focus()
    End Sub

    Private Sub cmdProdutos_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdProdutos.MouseEnter
        Me.mnuConfigurar.Visible = False
    End Sub

    Private Sub cmdObservacoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdObservacoes.Click
        frmObservacoes.WindowState = FormWindowState.Normal
        frmObservacoes.BringToFront()
        frmObservacoes.Show()
        frmObservacoes.Focus()
    End Sub

    Private Sub cmdCertificados_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCertificados.Click
        frmCertificados.WindowState = FormWindowState.Normal
        frmCertificados.BringToFront()
        frmCertificados.Show()
        frmCertificados.Focus()
    End Sub

    Private Sub cmdCfgCertificado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCfgCertificado.Click
        frmConfigCert.WindowState = FormWindowState.Normal
        frmConfigCert.BringToFront()
        frmConfigCert.Show()
        frmConfigCert.Focus()
    End Sub

    Private Sub cmdBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBackup.Click
        frmBackup.WindowState = FormWindowState.Normal
        frmBackup.BringToFront()
        ' Shown modally, then the default instance is dropped so the next backup opens a fresh
        ' form.
        frmBackup.ShowDialog()
        frmBackup = Nothing
        Me.Focus()
    End Sub

    Private Sub cmdRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRestaurar.Click
        Dim x As Integer
        ' Only Yes goes on. The external restore tool is started from the program folder, and End
        ' then stops this process at once, without closing forms normally.
        x = MsgBox("O sistema será fechado para possibilitar a restauração do banco de dados!" + Chr(13) + Chr(10) + _
        "Certifique-se de que nenhum usuário esteja com o sistema aberto." + Chr(13) + Chr(10) + _
        "Deseja prosseguir?", MsgBoxStyle.YesNo)
        If x = MsgBoxResult.No Then
            Exit Sub
        End If
        Shell(ModBranoLio.AppPath() & "WayBackupFB.exe", AppWinStyle.NormalFocus)
        End

    End Sub

    Private Sub cmdBancoDeDados_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBancoDeDados.Click
        frmConfigDB.WindowState = FormWindowState.Normal
        frmConfigDB.BringToFront()
        frmConfigDB.ShowDialog()
        frmConfigDB = Nothing
        Me.lblBanco.Text = ModBranoLio.CAMINHOBANCO
        'Atualização da String de conexão ao banco de dados
        ModBranoLio.strConexao = "User=" & ModBranoLio.UID & ";Password=" & ModBranoLio.PWD & ";Database=" & ModBranoLio.CAMINHOBANCO & _
        ";DataSource=" & ModBranoLio.Data_Source & ";Port=" & ModBranoLio.PORTA & ";Dialect=3;"
        Me.Focus()
    End Sub

    Private Sub cmdVazio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVazio.Click

    End Sub

    Private Sub cmdAtivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAtivar.Click
        frmRegistro.ShowDialog()
        ' AtivouRegistro is read after frmRegistro closes. Only True turns demo mode off and hides
        ' the activation controls.
        If Me.AtivouRegistro = True Then
            ModBranoLio.Demonstracao = False
            Me.lblDemonstracao.Visible = False
            Me.cmdAtivar.Visible = False
        End If
    End Sub

    Private Sub cmdAtualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAtualizar.Click
        ' Passes the update to the external downloader with the product tag argument, then ends
        ' this process immediately.
        Shell(ModBranoLio.AppPath() & "WayDnld.exe #BRANOLIO", AppWinStyle.NormalFocus)
        End

    End Sub

    Private Sub lblWay2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblWay2.Click
        Clicou = Not Clicou
    End Sub
    ''' <summary>
    ''' Toggled by clicks on lblWay2; gates the F12 shortcut.
    ''' </summary>
    Dim Clicou As Boolean = False
End Class
