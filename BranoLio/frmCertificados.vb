Imports FirebirdSql.Data.FirebirdClient
Imports BelneRex

Public Class frmCertificados

    ''' <summary>
    ''' Public, and reset to 0 by cmdBusca_Click before frmBuscaCertificado is shown; a nonzero
    ''' value found after the dialog closes is loaded as the current certificate.
    ''' </summary>
    Public Id_Retornado As Long
    ''' <summary>
    ''' Page count computed by cmdListagem_Click before any page is drawn; Cabecalho reads it to
    ''' decide whether to print the page marker, so it must be set before the first Cabecalho call.
    ''' </summary>
    Private TotPaginas As Double
    ''' <summary>
    ''' Running vertical position passed as the first argument of the Prev drawing calls; each
    ''' printed line advances it by 0.35 to 0.6, and each section resets it to a fixed value so
    ''' later sections do not move with the number of rows printed.
    ''' </summary>
    Private Contlin As Double
    ''' <summary>
    ''' Grid row index shared by cmdNovoItem_Click, cmdAlterarItem_Click and cmdExcluirItem_Click;
    ''' each handler assigns it before using it.
    ''' </summary>
    Private A As Integer
    Private Operacao As String
    ''' <summary>
    ''' Shared by every query: Busca_Registro clears it on each call, so "Tabela", "Config" and
    ''' "ConsProd" only ever hold the latest result.
    ''' </summary>
    Dim Ds As New DataSet
    Dim CFG As New DataSet
    Dim Da As New FbDataAdapter
    ''' <summary>
    ''' Replaced by a new, unopened connection on every Busca_Registro call; cmdGravar_Click and
    ''' cmdExcluir_Click open and use whichever instance the last such call left here.
    ''' </summary>
    Dim Cn As FbConnection
    Dim Cmd As FbCommand
    Dim Mostrando As Boolean
    ''' <summary>
    ''' Query text built by Carrega_Itens and cmdListagem_Click; cmdGravar_Click declares a local
    ''' SQL that shadows it.
    ''' </summary>
    Dim SQL As String

    '************ CONFIGURAÇÃO DO FORMATO DE IMPRESSÃO
    Dim Logotipo As String
    ''' <summary>
    ''' LogoTopo, LogoEsq, LogoLarg and LogoAlt go to Prev.PICT in the order top, left, height,
    ''' width; the Load handler assigns them from text by implicit conversion, so their ConfigCert
    ''' columns must hold numeric text.
    ''' </summary>
    Dim LogoTopo As Double
    Dim LogoEsq As Double
    Dim LogoLarg As Double
    Dim LogoAlt As Double
    ''' <summary>
    ''' Left edge of the header frame and, when QuadroCent is not "1", the anchor of the header text
    ''' at QuadroEsq + 0.2; read through Val, so empty or non-numeric text yields 0.
    ''' </summary>
    Dim QuadroEsq As Double
    ''' <summary>
    ''' Only the text "1" anchors the company name and address lines at x 12.25; any other value,
    ''' empty included, anchors them at QuadroEsq + 0.2.
    ''' </summary>
    Dim QuadroCent As String
    ''' <summary>
    ''' Kept as text: empty suppresses the header frame and its rule, and any other value is
    ''' converted to Integer by Cabecalho and cmdListagem_Click as the last argument of BOX and
    ''' RETA, so it must be integer text.
    ''' </summary>
    Dim QuadroEspLinhas As String
    ''' <summary>
    ''' Column titles of the item table; an empty ItensPadraoDim also suppresses that column's
    ''' divider and its value on every row.
    ''' </summary>
    Dim ItensNumSeq As String
    Dim ItensQtde As String
    Dim ItensDescricao As String
    Dim ItensPadraoDim As String
    Dim ItensEspecificacao As String
    Dim ItensCorrida As String
    ''' <summary>
    ''' Empty means no item grid or shading is drawn; otherwise converted to Integer for the grid
    ''' lines.
    ''' </summary>
    Dim ItensEspLinhas As String
    ''' <summary>
    ''' Titles of the 13 analysis columns, printed from x 2.2 to 19 in steps of 1.4 above the values
    ''' read from the run columns An1 to An13.
    ''' </summary>
    Dim wAn1 As String
    Dim wAn2 As String
    Dim wAn3 As String
    Dim wAn4 As String
    Dim wAn5 As String
    Dim wAn6 As String
    Dim wAn7 As String
    Dim wAn8 As String
    Dim wAn9 As String
    Dim wAn10 As String
    Dim wAn11 As String
    Dim wAn12 As String
    Dim wAn13 As String
    ''' <summary>
    ''' Same rule as ItensEspLinhas, for the analysis grid.
    ''' </summary>
    Dim AnEspLinhas As String
    ''' <summary>
    ''' The mechanical header spans two printed lines: fields ending in 1 fill the first line and
    ''' fields ending in 2 the second, at the same column positions.
    ''' </summary>
    Dim LEsc1 As String
    Dim LEsc2 As String
    Dim LRes1 As String
    Dim LRes2 As String
    Dim Along1 As String
    Dim Along2 As String
    Dim Estric1 As String
    Dim Estric2 As String
    Dim Dureza1 As String
    Dim Dureza2 As String
    Dim Trat1 As String
    Dim Trat2 As String
    Dim MatPar1 As String
    Dim MatPar2 As String
    ''' <summary>
    ''' Same rule as ItensEspLinhas, for the mechanical properties grid.
    ''' </summary>
    Dim PMEspLinhas As String
    ''' <summary>
    ''' Four lines printed under the company name in the page header, whichever layout QuadroCent
    ''' selects.
    ''' </summary>
    Dim Endereco1 As String
    Dim Endereco2 As String
    Dim Endereco3 As String
    Dim Endereco4 As String
    ''' <summary>
    ''' Two-line impact test header: ImpCharpy is printed only on the first line, ImpTipo and
    ''' ImpTemp only on the second.
    ''' </summary>
    Dim ImpCPA1 As String
    Dim ImpCPA2 As String
    Dim ImpCPB1 As String
    Dim ImpCPB2 As String
    Dim ImpCPC1 As String
    Dim ImpCPC2 As String
    Dim ImpMed1 As String
    Dim ImpMed2 As String
    Dim ImpDim1 As String
    Dim ImpDim2 As String
    Dim ImpCharpy As String
    Dim ImpTipo As String
    Dim ImpTemp As String
    ''' <summary>
    ''' Printed just below the impact box at LinFim + 0.4 on every page.
    ''' </summary>
    Dim ImpObser As String
    ''' <summary>
    ''' Empty suppresses the impact box, its dividers and both header rules; otherwise converted to
    ''' Integer.
    ''' </summary>
    Dim ImpEspLinhas As String
    ''' <summary>
    ''' Footer text, printed only on the last page of a listing.
    ''' </summary>
    Dim RodTexto As String
    ''' <summary>
    ''' Length of the footer rule, which ends at x 19.7; read through Val, and 0 or less draws no
    ''' rule.
    ''' </summary>
    Dim RodTamLinha As Double
    ''' <summary>
    ''' Only "1" fills the title band of each section with "CINZACLARO" before the grid is drawn.
    ''' </summary>
    Dim Reticulas As String

    ''' <summary>
    ''' Resets every WayText bound to "Tabela" to its WayDefaultValue, clears the client and
    ''' observation pickers and empties Grade; nothing in Ds or in the database changes.
    ''' </summary>
    Private Sub Limpa_Controles()
        Dim w As Control
        Dim Tx As WayText

        For Each w In Me.Controls
            If TypeOf w Is BelneRex.WayText Then
                Tx = CType(w, BelneRex.WayText)
                If Tx.WayNameDs = "Tabela" Then
                    Tx.text = Tx.WayDefaultValue
                End If
            End If
        Next

        Me.txtCliente.ID = 0
        Me.txtCliente.Text = ""
        Me.txtObservacoes.ID = 0
        Me.txtObservacoes.Text = ""

        ' Rows.Clear is not allowed on a data-bound DataGridView, so the binding is dropped first;
        ' rows are then added by hand in Carrega_Itens and the item handlers.
        Grade.DataSource = Nothing
        Grade.Rows.Clear()
        ' This Tag doubles as the selected grid row index set by Grade_RowEnter; resetting it to 0
        ' keeps the item handlers from using an index left over from the previous certificate.
        cmdAlterarItem.Tag = 0

    End Sub

    ''' <summary>
    ''' Unlocks the bound fields and pickers, swaps the record toolbar for Gravar and Desfazer, and
    ''' disables Busca and navigation so another certificate cannot be loaded mid-edit; callers set
    ''' cmdGravar.Tag before calling it.
    ''' </summary>
    Private Sub Inicia_Edicao()
        Dim w As Control
        Dim Tx As WayText

        For Each w In Me.Controls
            If TypeOf w Is BelneRex.WayText Then
                Tx = CType(w, BelneRex.WayText)
                If Tx.WayNameDs = "Tabela" Then
                    Tx.ReadOnly = False
                End If
            End If
        Next

        Me.txtCliente.Enabled = True
        Me.txtObservacoes.Enabled = True

        cmdNovo.Visible = False
        cmdAlterar.Visible = False
        cmdExcluir.Visible = False
        cmdListagem.Visible = False

        cmdGravar.Visible = True
        cmdDesfazer.Visible = True
        cmdPrimeiro.Visible = False
        cmdAnterior.Visible = False
        cmdProximo.Visible = False
        cmdUltimo.Visible = False

        ' Items can be added, changed or removed only while editing, so every grid change is
        ' followed by a save or an undo.
        pnItens.Enabled = True
        Busca.Enabled = False

    End Sub

    ''' <summary>
    ''' Reverses Inicia_Edicao and clears the mode in cmdGravar.Tag; runs after a committed save and
    ''' after Desfazer, then puts focus back on Busca.
    ''' </summary>
    Private Sub Termina_Edicao()
        Dim w As Control
        Dim Tx As WayText

        For Each w In Me.Controls
            If TypeOf w Is BelneRex.WayText Then
                Tx = CType(w, BelneRex.WayText)
                If Tx.WayNameDs = "Tabela" Then
                    Tx.ReadOnly = True
                End If
            End If
        Next

        Me.txtCliente.Enabled = False
        Me.txtObservacoes.Enabled = False

        cmdNovo.Visible = True
        cmdAlterar.Visible = True
        cmdExcluir.Visible = True
        cmdListagem.Visible = True

        cmdGravar.Visible = False
        cmdDesfazer.Visible = False
        cmdPrimeiro.Visible = True
        cmdAnterior.Visible = True
        cmdProximo.Visible = True
        cmdUltimo.Visible = True

        Busca.Enabled = True
        cmdGravar.Tag = ""
        pnItens.Enabled = False

        Busca.Focus()

    End Sub

    ''' <summary>
    ''' Points Busca and the two pickers at strConexao, then copies the first ConfigCert row into
    ''' the layout fields; without a row the form reports it and closes.
    ''' </summary>
    Private Sub frmCertificados_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Busca.Way_StringConexao = strConexao
        Me.txtCliente.Way_StringConexao = strConexao

        Me.txtObservacoes.Way_StringConexao = strConexao

        ' Busca_Registro returns False both on zero rows and on a read error after its own
        ' message, so either case closes the form.
        If Not Busca_Registro("Select * from ConfigCert", "Config") Then
            MsgBox("A configuração do certificado não foi efetuada!")
            Me.Close()
        Else
            ' Only row 0 of ConfigCert is read; any further rows are ignored.
            Logotipo = Ds.Tables("Config").Rows(0).Item("Logotipo").ToString
            LogoTopo = Ds.Tables("Config").Rows(0).Item("LogoTopo").ToString
            LogoEsq = Ds.Tables("Config").Rows(0).Item("LogoEsq").ToString
            LogoLarg = Ds.Tables("Config").Rows(0).Item("LogoLarg").ToString
            LogoAlt = Ds.Tables("Config").Rows(0).Item("LogoAlt").ToString
            Endereco1 = Ds.Tables("Config").Rows(0).Item("Endereco1").ToString
            Endereco2 = Ds.Tables("Config").Rows(0).Item("Endereco2").ToString
            Endereco3 = Ds.Tables("Config").Rows(0).Item("Endereco3").ToString
            Endereco4 = Ds.Tables("Config").Rows(0).Item("Endereco4").ToString
            ' Val reads leading numeric text with a period as decimal separator: "1.5" gives 1.5,
            ' "" and "abc" give 0.
            QuadroEsq = Val(Ds.Tables("Config").Rows(0).Item("QuadroEsq").ToString)
            QuadroCent = Ds.Tables("Config").Rows(0).Item("QuadroCent").ToString
            QuadroEspLinhas = Ds.Tables("Config").Rows(0).Item("QuadroEspLinhas").ToString
            ItensNumSeq = Ds.Tables("Config").Rows(0).Item("ItensNumSeq").ToString
            ItensQtde = Ds.Tables("Config").Rows(0).Item("ItensQtde").ToString
            ItensDescricao = Ds.Tables("Config").Rows(0).Item("ItensDescricao").ToString
            ItensPadraoDim = Ds.Tables("Config").Rows(0).Item("ItensPadraoDim").ToString
            ItensEspecificacao = Ds.Tables("Config").Rows(0).Item("ItensEspecificacao").ToString
            ItensCorrida = Ds.Tables("Config").Rows(0).Item("ItensCorrida").ToString
            ItensEspLinhas = Ds.Tables("Config").Rows(0).Item("ItensEspLinhas").ToString
            wAn1 = Ds.Tables("Config").Rows(0).Item("An1").ToString
            wAn2 = Ds.Tables("Config").Rows(0).Item("An2").ToString
            wAn3 = Ds.Tables("Config").Rows(0).Item("An3").ToString
            wAn4 = Ds.Tables("Config").Rows(0).Item("An4").ToString
            wAn5 = Ds.Tables("Config").Rows(0).Item("An5").ToString
            wAn6 = Ds.Tables("Config").Rows(0).Item("An6").ToString
            wAn7 = Ds.Tables("Config").Rows(0).Item("An7").ToString
            wAn8 = Ds.Tables("Config").Rows(0).Item("An8").ToString
            wAn9 = Ds.Tables("Config").Rows(0).Item("An9").ToString
            wAn10 = Ds.Tables("Config").Rows(0).Item("An10").ToString
            wAn11 = Ds.Tables("Config").Rows(0).Item("An11").ToString
            wAn12 = Ds.Tables("Config").Rows(0).Item("An12").ToString
            wAn13 = Ds.Tables("Config").Rows(0).Item("An13").ToString
            AnEspLinhas = Ds.Tables("Config").Rows(0).Item("AnEspLinhas").ToString
            LEsc1 = Ds.Tables("Config").Rows(0).Item("LEsc1").ToString
            LEsc2 = Ds.Tables("Config").Rows(0).Item("LEsc2").ToString
            LRes1 = Ds.Tables("Config").Rows(0).Item("LRes1").ToString
            LRes2 = Ds.Tables("Config").Rows(0).Item("LRes2").ToString
            Along1 = Ds.Tables("Config").Rows(0).Item("Along1").ToString
            Along2 = Ds.Tables("Config").Rows(0).Item("Along2").ToString
            Estric1 = Ds.Tables("Config").Rows(0).Item("Estric1").ToString
            Estric2 = Ds.Tables("Config").Rows(0).Item("Estric2").ToString
            Dureza1 = Ds.Tables("Config").Rows(0).Item("Dureza1").ToString
            Dureza2 = Ds.Tables("Config").Rows(0).Item("Dureza2").ToString
            Trat1 = Ds.Tables("Config").Rows(0).Item("Trat1").ToString
            Trat2 = Ds.Tables("Config").Rows(0).Item("Trat2").ToString
            MatPar1 = Ds.Tables("Config").Rows(0).Item("MatPar1").ToString
            MatPar2 = Ds.Tables("Config").Rows(0).Item("MatPar2").ToString
            PMEspLinhas = Ds.Tables("Config").Rows(0).Item("PMEspLinhas").ToString
            ImpCPA1 = Ds.Tables("Config").Rows(0).Item("ImpCPA1").ToString
            ImpCPA2 = Ds.Tables("Config").Rows(0).Item("ImpCPA2").ToString
            ImpCPB1 = Ds.Tables("Config").Rows(0).Item("ImpCPB1").ToString
            ImpCPB2 = Ds.Tables("Config").Rows(0).Item("ImpCPB2").ToString
            ImpCPC1 = Ds.Tables("Config").Rows(0).Item("ImpCPC1").ToString
            ImpCPC2 = Ds.Tables("Config").Rows(0).Item("ImpCPC2").ToString
            ImpMed1 = Ds.Tables("Config").Rows(0).Item("ImpMedia1").ToString
            ImpMed2 = Ds.Tables("Config").Rows(0).Item("ImpMedia2").ToString
            ImpDim1 = Ds.Tables("Config").Rows(0).Item("ImpDim1").ToString
            ImpDim2 = Ds.Tables("Config").Rows(0).Item("ImpDim2").ToString
            ImpCharpy = Ds.Tables("Config").Rows(0).Item("ImpCharpy").ToString
            ImpTipo = Ds.Tables("Config").Rows(0).Item("ImpTipo").ToString
            ImpTemp = Ds.Tables("Config").Rows(0).Item("ImpTemp").ToString

            ImpObser = Ds.Tables("Config").Rows(0).Item("ImpObser").ToString
            ImpEspLinhas = Ds.Tables("Config").Rows(0).Item("ImpEspLinhas").ToString
            RodTexto = Ds.Tables("Config").Rows(0).Item("RodTexto").ToString
            RodTamLinha = Val(Ds.Tables("Config").Rows(0).Item("RodTamLinha").ToString)
            Reticulas = Ds.Tables("Config").Rows(0).Item("Reticulas").ToString

        End If

        ' A logo name with no "\" or "/" is taken as relative to AppPath(): "logo.bmp" becomes
        ' AppPath() & "logo.bmp", while a name containing a separator is kept as given and an
        ' empty name stays empty, so no logo is drawn.
        If Trim(Logotipo) <> "" AndAlso InStr(Logotipo, "\") = 0 AndAlso InStr(Logotipo, "/") = 0 Then Logotipo = AppPath() & Logotipo


    End Sub

    ''' <summary>
    ''' Proposes the next code as the highest Id_Certificado plus one: an empty table gives 0 + 1 =
    ''' 1, and codes 3 and 10 give 11. The code stays editable; its uniqueness is checked only when
    ''' saving.
    ''' </summary>
    Private Sub cmdNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNovo.Click

        ' In Demonstracao mode a sixth certificate is refused; count(*) returns a row even on an
        ' empty table, so the test runs whenever the query succeeds.
        If Demonstracao Then
            If Busca_Registro("Select count(*) as Resultado from CERTIFICADOS", "ConsProd") Then
                If Ds.Tables("ConsProd").Rows(0).Item("Resultado") >= 5 Then
                    MsgBox("A versão de Demonstração não permite cadastrar mais que 5 registros!")
                    Exit Sub
                End If
            End If
        End If

        If Busca_Registro("Select (coalesce(max(ID_CERTIFICADO),0) + 1) as Resultado from CERTIFICADOS", "Tabela") Then
            ' Limpa_Controles runs after the fill and before txtCodigo is set, so the reset cannot
            ' overwrite the proposed code; it does not touch Ds, so Resultado is still readable.
            Limpa_Controles()
            txtCodigo.Text = Ds.Tables("Tabela").Rows(0).Item("Resultado").ToString
            ' "I" selects insert mode in cmdGravar_Click, including the duplicate-code loop.
            cmdGravar.Tag = "I"
            Inicia_Edicao()
            txtCodigo.ReadOnly = False
            txtEmissao.Text = WLeft(Now(), 10)

            txtCliente.Focus()

        End If
    End Sub

    Public Function Busca_Registro(ByVal SQL As String, ByVal Tb As String) As Boolean
        Return Busca_Registro(SQL, Tb, Nothing)
    End Function

    Private Function Busca_Registro(ByVal SQL As String, ByVal Tb As String, ByVal Id As Object) As Boolean
        Try
            Cn = New FbConnection(strConexao)
        Catch Erro As Exception
            MsgBox("Falha na conexão com o banco de dados!" & vbCrLf & Erro.Message)
            Busca_Registro = False
            Exit Function
        End Try

        Try
            ' Clear empties every table in Ds, not only Tb: filling "Tabela" also wipes the
            ' "Config" row, which is why the Load handler copies configuration into fields at
            ' once.
            Ds.Clear()

            Da = New FbDataAdapter(SQL, Cn)
            ' Only the single placeholder @Id is bound, with the value exactly as the caller
            ' passes it, often textbox text.
            If Id IsNot Nothing Then Da.SelectCommand.Parameters.AddWithValue("@Id", Id)
            Da.Fill(Ds, Tb)
            If Ds.Tables(Tb).Rows.Count > 0 Then
                Busca_Registro = True
            Else
                Busca_Registro = False
            End If

        Catch Erro As Exception
            MsgBox("Falha na leitura!" & vbCrLf & Erro.Message)
            Busca_Registro = False
            Exit Function
        Finally
            Da.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Requires row 0 of "Tabela" to hold a Certificados row, which every caller fills just before.
    ''' Copies into each bound WayText the column named by its WayFieldDs, sets the client, syncs
    ''' Busca, then loads the items.
    ''' </summary>
    Private Sub Mostra()
        Dim Tx As WayText
        Dim Sql As String
        Dim I As Control

        Mostrando = True

        Limpa_Controles()

        For Each I In Me.Controls
            If TypeOf I Is BelneRex.WayText Then
                Tx = CType(I, BelneRex.WayText)
                If Tx.WayNameDs = "Tabela" Then
                    Sql = Tx.WayFieldDs
                    ' Controls with an empty WayFieldDs keep the default value that
                    ' Limpa_Controles gave them.
                    If Trim(Sql) <> "" Then
                        If Not IsDBNull(Ds.Tables("Tabela").Rows(0).Item(Sql).ToString) Then
                            If Tx.WayFieldDs = "Emissao" Then
                                ' Emissao is the one field formatted, as dd/MM/yyyy; other columns
                                ' are shown through ToString.
                                Tx.Text = Format(Ds.Tables("Tabela").Rows(0).Item(Sql), "dd/MM/yyyy")
                            Else
                                Tx.Text = Ds.Tables("Tabela").Rows(0).Item(Sql).ToString
                            End If
                        End If
                    End If
                End If
            End If
        Next

        ' Id_Pessoa is read here because Carrega_Itens below clears Ds and refills "Tabela" with
        ' item rows.
        Me.txtCliente.ID = Ds.Tables("Tabela").Rows(0).Item("Id_Pessoa").ToString
        Me.txtCliente.Refresh()

        ' Busca mirrors the loaded record so cmdDesfazer_Click can reload it later through
        ' Busca_AposLeitura.
        Busca.ID = txtCodigo.Text
        Busca.Text = txtCliente.Text

        ' Must stay last: once it runs, "Tabela" holds item rows instead of the certificate
        ' header.
        Carrega_Itens()

    End Sub

    ''' <summary>
    ''' Loads the items of the certificate in txtCodigo into Grade in Sequencia order. Being inner
    ''' joins, the query lists no item whose Corridas, Produtos or Pessoas row is missing, and a
    ''' null TipoItem is read as "N".
    ''' </summary>
    Private Sub Carrega_Itens()

        Ds.Clear()
        Grade.Rows.Clear()

        SQL = "Select I.Sequencia, I.Id_Produto, I.Id_Corrida, I.Quantidade, coalesce(I.TipoItem, 'N') as TipoItem,"
        SQL = SQL & " C.Especificacao, C.PadraoDim, C.Corrida, "
        SQL = SQL & " Pr.Nome as NomeProduto, "
        SQL = SQL & " P.Fantasia as NomePessoa"
        SQL = SQL & " from ItemCertificado I, Corridas C, Produtos Pr, Pessoas P"
        SQL = SQL & " where I.Id_Certificado = @Id"
        SQL = SQL & " and I.Id_Produto = Pr.Id_Produto"
        SQL = SQL & " and I.Id_Corrida = C.Id_Corrida"
        SQL = SQL & " and C.Id_Pessoa = P.Id_Pessoa"
        SQL = SQL & " order by I.Sequencia"
        If Busca_Registro(SQL, "Tabela", txtCodigo.Text) Then

            If Ds.Tables("Tabela").Rows.Count > 0 Then

                ' All grid rows are created at once, then filled by index, so grid row A always
                ' matches DataTable row A.
                Grade.Rows.Add(Ds.Tables("Tabela").Rows.Count)

                For A As Integer = 0 To Ds.Tables("Tabela").Rows.Count - 1

                    Grade.Rows(A).Cells("Id_Corrida").Value = Ds.Tables("Tabela").Rows(A).Item("Id_Corrida").ToString
                    Grade.Rows(A).Cells("Id_Produto").Value = Ds.Tables("Tabela").Rows(A).Item("Id_Produto").ToString
                    Grade.Rows(A).Cells("NomeProduto").Value = Ds.Tables("Tabela").Rows(A).Item("NomeProduto").ToString
                    Grade.Rows(A).Cells("PadraoDim").Value = Ds.Tables("Tabela").Rows(A).Item("PadraoDim").ToString
                    Grade.Rows(A).Cells("Especificacao").Value = Ds.Tables("Tabela").Rows(A).Item("Especificacao").ToString
                    Grade.Rows(A).Cells("Corrida").Value = Ds.Tables("Tabela").Rows(A).Item("Corrida").ToString
                    Grade.Rows(A).Cells("Quantidade").Value = Ds.Tables("Tabela").Rows(A).Item("Quantidade").ToString
                    Grade.Rows(A).Cells("NomePessoa").Value = Ds.Tables("Tabela").Rows(A).Item("NomePessoa").ToString
                    Grade.Rows(A).Cells("TipoItem").Value = Ds.Tables("Tabela").Rows(A).Item("TipoItem").ToString

                Next


            End If

        End If

    End Sub

    ''' <summary>
    ''' Shows the certificate with the lowest code; with an empty table the form is cleared and
    ''' Busca takes the cleared values.
    ''' </summary>
    Private Sub cmdPrimeiro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrimeiro.Click

        If Busca_Registro("Select First 1 * from Certificados order by Id_Certificado", "Tabela") = True Then
            Mostra()
        Else
            Limpa_Controles()
            Busca.ID = txtCodigo.Text
            Busca.Text = txtEmissao.Text

        End If

    End Sub

    ''' <summary>
    ''' A blank or "0" code falls back to the first record; otherwise the highest code below the
    ''' current one is shown, e.g. codes 2, 5, 9 with 9 shown gives 5. At the lowest code no row
    ''' comes back and the form keeps what it shows.
    ''' </summary>
    Private Sub cmdAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnterior.Click

        If Trim(txtCodigo.Text) = "" Or Trim(txtCodigo.Text) = "0" Then
            cmdPrimeiro_Click(sender, e)
        Else
            If Busca_Registro("Select First 1 * from Certificados where Id_Certificado < @Id order by Id_Certificado desc", "Tabela", txtCodigo.Text) Then Mostra()
        End If

    End Sub

    ''' <summary>
    ''' Shows the certificate with the highest code; with an empty table the form is cleared and
    ''' Busca takes the cleared values.
    ''' </summary>
    Private Sub cmdUltimo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUltimo.Click

        If Busca_Registro("Select First 1 * from Certificados order by Id_Certificado desc", "Tabela") = True Then
            Mostra()
        Else
            Limpa_Controles()
            Busca.ID = txtCodigo.Text
            Busca.Text = txtEmissao.Text

        End If

    End Sub

    ''' <summary>
    ''' Shows the lowest code above the current one; only a blank code falls back to the first
    ''' record, and at the highest code the form keeps what it shows.
    ''' </summary>
    Private Sub cmdProximo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProximo.Click

        If Trim(txtCodigo.Text) = "" Then
            cmdPrimeiro_Click(sender, e)
        Else
            If Busca_Registro("Select First 1 * from Certificados where Id_Certificado > @Id order by Id_Certificado", "Tabela", txtCodigo.Text) Then Mostra()
        End If

    End Sub

    ''' <summary>
    ''' Checks the code against the database, then writes in one transaction: the header insert or
    ''' update, a delete of every existing item, and one insert per grid row. The commit happens
    ''' only after all of them succeed; otherwise everything is rolled back.
    ''' </summary>
    Private Sub cmdGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGravar.Click

        ' In insert mode, while the code is taken the user may bump it and retry: "12" taken
        ' becomes "13", which is checked again; answering No abandons the save and leaves the form
        ' in edit mode.
        If cmdGravar.Tag = "I" Then
            While Busca_Registro("Select Id_Certificado from Certificados where Id_Certificado = @Id", "Tabela", txtCodigo.Text)
                If MsgBox("Este código já foi utilizado" & vbCrLf & "Deseja gerar um novo código?", MsgBoxStyle.YesNo) = vbYes Then
                    ' VB converts the text to a number for the addition, so "12" + 1 gives 13
                    ' before it is turned back into text.
                    txtCodigo.Text = (txtCodigo.Text + 1).ToString
                Else
                    Exit Sub
                End If
            End While
        Else
            ' In update mode the row must still exist, or the update would change nothing and the
            ' item rows would be rewritten for a missing header.
            If Not Busca_Registro("Select Id_Certificado from Certificados where Id_Certificado = @Id", "Tabela", txtCodigo.Text) Then
                MsgBox("Este registro foi excluido por outro operador!")
                Exit Sub
            End If

        End If

        Dim A As Integer
        Dim SQL As String

        Try

            ' Cn is the connection created by the existence check just above inside
            ' Busca_Registro, so that check must stay before this block.
            If Cn.State = ConnectionState.Closed Then Cn.Open()

            Cmd = Cn.CreateCommand
            Cmd.Transaction = Cn.BeginTransaction()

            If cmdGravar.Tag = "I" Then

                SQL = " INSERT INTO Certificados ("
                SQL = SQL & " Id_Certificado,"
                SQL = SQL & " Emissao,"
                SQL = SQL & " Id_Pessoa,"
                SQL = SQL & " NotaFiscal,"
                SQL = SQL & " Pedido,"
                SQL = SQL & " Obser1,"
                SQL = SQL & " Obser2,"
                SQL = SQL & " Obser3,"
                SQL = SQL & " Obser4,"
                SQL = SQL & " Obser5,"
                SQL = SQL & " Obser6,"
                SQL = SQL & " Obser7,"
                SQL = SQL & " Obser8"
                SQL = SQL & " ) VALUES ("
                SQL = SQL & "@Id_Certificado, "
                ' Emissao and, further down, Quantidade are embedded as literals produced by
                ' DataSQL and ValorSQL; every other value goes in as a parameter.
                SQL = SQL & DataSQL(txtEmissao.Text) & ", "
                SQL = SQL & "@Id_Pessoa, "
                SQL = SQL & "@NotaFiscal, "
                SQL = SQL & "@Pedido, "
                SQL = SQL & "@Obser1, "
                SQL = SQL & "@Obser2, "
                SQL = SQL & "@Obser3, "
                SQL = SQL & "@Obser4, "
                SQL = SQL & "@Obser5, "
                SQL = SQL & "@Obser6, "
                SQL = SQL & "@Obser7, "
                SQL = SQL & "@Obser8) "

            Else

                SQL = "Update Certificados set "
                SQL = SQL & "Emissao = " & DataSQL(txtEmissao.Text) & ", "
                SQL = SQL & "Id_Pessoa = @Id_Pessoa, "
                SQL = SQL & "NotaFiscal = @NotaFiscal, "
                SQL = SQL & "Pedido = @Pedido, "
                SQL = SQL & "Obser1 = @Obser1, "
                SQL = SQL & "Obser2 = @Obser2, "
                SQL = SQL & "Obser3 = @Obser3, "
                SQL = SQL & "Obser4 = @Obser4, "
                SQL = SQL & "Obser5 = @Obser5, "
                SQL = SQL & "Obser6 = @Obser6, "
                SQL = SQL & "Obser7 = @Obser7, "
                SQL = SQL & "Obser8 = @Obser8 "
                SQL = SQL & "where Id_Certificado = @Id_Certificado"
            End If

            Cmd.CommandText = SQL
            ' One parameter set serves both statements; the UPDATE uses @Id_Certificado only in
            ' its where clause.
            Cmd.Parameters.AddWithValue("@Id_Certificado", txtCodigo.Text)
            Cmd.Parameters.AddWithValue("@Id_Pessoa", txtCliente.ID)
            Cmd.Parameters.AddWithValue("@NotaFiscal", txtNotaFiscal.Text)
            Cmd.Parameters.AddWithValue("@Pedido", txtPedido.Text)
            Cmd.Parameters.AddWithValue("@Obser1", txtObser1.Text)
            Cmd.Parameters.AddWithValue("@Obser2", txtObser2.Text)
            Cmd.Parameters.AddWithValue("@Obser3", txtObser3.Text)
            Cmd.Parameters.AddWithValue("@Obser4", txtObser4.Text)
            Cmd.Parameters.AddWithValue("@Obser5", txtObser5.Text)
            Cmd.Parameters.AddWithValue("@Obser6", txtObser6.Text)
            Cmd.Parameters.AddWithValue("@Obser7", txtObser7.Text)
            Cmd.Parameters.AddWithValue("@Obser8", txtObser8.Text)

            Try
                Cmd.ExecuteNonQuery()
                ' The header parameters are cleared so the delete carries only @Id_Certificado.
                Cmd.Parameters.Clear()

                ' Items are replaced wholesale instead of compared: rows removed from the grid
                ' disappear and the saved order follows the grid.
                SQL = "Delete from ItemCertificado where Id_Certificado = @Id_Certificado"
                Cmd.CommandText = SQL
                Cmd.Parameters.AddWithValue("@Id_Certificado", txtCodigo.Text)
                Cmd.ExecuteNonQuery()

                If Grade.Rows.Count > 0 Then

                    For A = 0 To Grade.Rows.Count - 1
                        SQL = "Insert into ItemCertificado ("
                        SQL = SQL & "Id_Certificado, Sequencia, Id_Produto, Id_Corrida, Quantidade, TipoItem"
                        SQL = SQL & ") values ("
                        SQL = SQL & "@Id_Certificado, "
                        SQL = SQL & "@Sequencia, "
                        SQL = SQL & "@Id_Produto, "
                        SQL = SQL & "@Id_Corrida, "
                        SQL = SQL & ValorSQL(Grade.Rows(A).Cells("Quantidade").Value.ToString) & ", "
                        SQL = SQL & "@TipoItem"
                        SQL = SQL & ")"
                        Cmd.CommandText = SQL
                        ' Cleared on each pass so every insert carries exactly its own five
                        ' parameters.
                        Cmd.Parameters.Clear()
                        Cmd.Parameters.AddWithValue("@Id_Certificado", txtCodigo.Text)
                        ' Sequencia is the grid row index from 0: three rows are saved as 0, 1, 2
                        ' and read back by Carrega_Itens in that order.
                        Cmd.Parameters.AddWithValue("@Sequencia", A)
                        Cmd.Parameters.AddWithValue("@Id_Produto", Grade.Rows(A).Cells("Id_Produto").Value.ToString)
                        Cmd.Parameters.AddWithValue("@Id_Corrida", Grade.Rows(A).Cells("Id_Corrida").Value.ToString)
                        Cmd.Parameters.AddWithValue("@TipoItem", Grade.Rows(A).Cells("TipoItem").Value.ToString)
                        Cmd.ExecuteNonQuery()

                    Next

                End If

                Cmd.Transaction.Commit()

                ' Edit mode ends only after the commit, so a failed save leaves the user's data on
                ' screen for another try.
                Termina_Edicao()

                Cn.Close()

                Busca.ID = txtCodigo.Text
                Busca.Text = txtCliente.Text

            Catch Erro As Exception
                ' Statement failures roll back header and items together; the outer Catch handles
                ' failures opening the connection or starting the transaction, before any
                ' statement runs.
                Cmd.Transaction.Rollback()
                Cn.Close()
                MsgBox("Falha na gravação!" & vbCrLf & Erro.Message)
                Exit Sub
            End Try

        Catch Erro As Exception
            MsgBox("Falha na conexão com o banco de dados!" & vbCrLf & Erro.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Ignored when no certificate is loaded (txtCodigo.Value equals vbEmpty, which is 0). The code
    ''' is locked because the update selects its row by it.
    ''' </summary>
    Private Sub cmdAlterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAlterar.Click

        If txtCodigo.Value = vbEmpty Then Exit Sub

        cmdGravar.Tag = "A"
        Inicia_Edicao()
        txtCodigo.ReadOnly = True
        Me.txtEmissao.Focus()
    End Sub

    ''' <summary>
    ''' Reduces whatever was typed to what SoNumeros returns, and an empty result becomes 0, so the
    ''' lookup gets a numeric code.
    ''' </summary>
    Private Sub Busca_AntesDeBuscarID(ByRef Cancel As Boolean) Handles Busca.AntesDeBuscarID
        Busca.ID = SoNumeros(Busca.ID)
        If Trim(Busca.ID) = "" Then Busca.ID = 0
    End Sub

    ''' <summary>
    ''' Loads the header whose code is in Busca.ID and shows it; when none exists the form keeps
    ''' what it shows. cmdDesfazer_Click and cmdBusca_Click reuse it.
    ''' </summary>
    Private Sub Busca_AposLeitura() Handles Busca.AposLeitura
        If Busca_Registro("Select * from Certificados where Id_Certificado = @Id", "Tabela", Busca.ID) = True Then

            Mostra()
        End If
    End Sub

    ''' <summary>
    ''' After confirmation, leaves edit mode and reloads the record Busca points at, discarding
    ''' unsaved changes to fields and grid; after an abandoned new certificate, Busca still holds
    ''' the previously shown one.
    ''' </summary>
    Private Sub cmdDesfazer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDesfazer.Click

        If MsgBox("Desfazer a operação?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        Termina_Edicao()

        If Busca.ID <> "" And Busca.ID <> "0" Then
            Busca_AposLeitura()

        End If

    End Sub

    ''' <summary>
    ''' Deletes the shown certificate and its items in one transaction after confirmation, then
    ''' shows the highest remaining certificate.
    ''' </summary>
    Private Sub cmdExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcluir.Click

        If txtCodigo.Value = vbEmpty Then Exit Sub

        Dim ResultadoMsgBox As Integer

        ResultadoMsgBox = MsgBox("Desfazer realmente EXCLUIR o registro?", MsgBoxStyle.YesNo)

        ' 7 is the value of MsgBoxResult.No.
        If ResultadoMsgBox = 7 Then Exit Sub

        Try

            ' Cn is whichever connection the last Busca_Registro call created, usually the one
            ' that loaded the shown record.
            If Cn.State = ConnectionState.Closed Then Cn.Open()

            Cmd = Cn.CreateCommand
            Cmd.Transaction = Cn.BeginTransaction()
            Cmd.CommandText = "Delete from Certificados where Id_Certificado = @Id_Certificado"
            Cmd.Parameters.AddWithValue("@Id_Certificado", txtCodigo.Text)
            Cmd.ExecuteNonQuery()

            ' The second delete reuses the @Id_Certificado parameter still on Cmd; both deletes
            ' share the transaction, so header and items go together.
            Cmd.CommandText = "Delete from ItemCertificado where Id_Certificado = @Id_Certificado"
            Cmd.ExecuteNonQuery()
            Cmd.Transaction.Commit()

            ' Busca is cleared before cmdUltimo_Click shows the highest remaining code, or a
            ' cleared form when none is left.
            Busca.ID = 0
            Busca.Text = ""

            cmdUltimo_Click(sender, e)

        Catch Erro As Exception
            MsgBox("Falha na exclusão!" & vbCr & Erro.Message)

        Finally
            Cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Starts a new page and draws the page header; cmdListagem_Click calls it once per page after
    ''' setting TotPaginas, and it leaves Contlin at 5.1, above the item table.
    ''' </summary>
    Private Sub Cabecalho()
        ' This Integer shadows the text field, which is still reached through Me.QuadroEspLinhas;
        ' it stays 0 when the configured text is empty.
        Dim QuadroEspLinhas As Integer

        If Trim(Me.QuadroEspLinhas) <> "" Then QuadroEspLinhas = Me.QuadroEspLinhas

        Prev.NovaPagina()

        If Trim(Logotipo) <> "" Then
            Prev.PICT(LogoTopo, LogoEsq, LogoAlt, LogoLarg, Logotipo)
        End If

        If Trim(Me.QuadroEspLinhas) <> "" Then Prev.BOX(1, QuadroEsq, 3.1, 19.7, "0", "BOX", QuadroEspLinhas)

        ' In either layout the company name is at 1.1, the rule at 1.5 and the address lines at
        ' 1.6, 1.95, 2.3 and 2.65, after which Contlin jumps to 3.5, so the title line does not
        ' depend on the layout.
        Contlin = 1.1
        If QuadroCent = "1" Then
            Prev.Texto(Contlin, 12.25, 10, "C", "0", 1, 0, 0, FichaEmpresa.Nome)
            Contlin = Contlin + 0.4
            If Trim(Me.QuadroEspLinhas) <> "" Then Prev.RETA(Contlin, QuadroEsq, Contlin, 19.7, "0", QuadroEspLinhas)
            Contlin = Contlin + 0.1
            Prev.Texto(Contlin, 12.25, 8, "C", "0", 0, 0, 0, Endereco1)
            Contlin = Contlin + 0.35
            Prev.Texto(Contlin, 12.25, 8, "C", "0", 0, 0, 0, Endereco2)
            Contlin = Contlin + 0.35
            Prev.Texto(Contlin, 12.25, 8, "C", "0", 0, 0, 0, Endereco3)
            Contlin = Contlin + 0.35
            Prev.Texto(Contlin, 12.25, 8, "C", "0", 0, 0, 0, Endereco4)
            Contlin = 3.5
        Else
            Prev.Texto(Contlin, QuadroEsq + 0.2, 10, "E", "0", 1, 0, 0, FichaEmpresa.Nome)
            Contlin = Contlin + 0.4
            If Trim(Me.QuadroEspLinhas) <> "" Then Prev.RETA(Contlin, QuadroEsq, Contlin, 19.7, "0", QuadroEspLinhas)
            Contlin = Contlin + 0.1
            Prev.Texto(Contlin, QuadroEsq + 0.2, 8, "E", "0", 0, 0, 0, Endereco1)
            Contlin = Contlin + 0.35
            Prev.Texto(Contlin, QuadroEsq + 0.2, 8, "E", "0", 0, 0, 0, Endereco2)
            Contlin = Contlin + 0.35
            Prev.Texto(Contlin, QuadroEsq + 0.2, 8, "E", "0", 0, 0, 0, Endereco3)
            Contlin = Contlin + 0.35
            Prev.Texto(Contlin, QuadroEsq + 0.2, 8, "E", "0", 0, 0, 0, Endereco4)
            Contlin = 3.5
        End If

        Prev.Texto(Contlin, 10, 10, "C", "0", 1, 0, 0, "CERTIFICADO DE QUALIDADE" & "   Nº " & " " & txtCodigo.Text)

        ' Single-page certificates print no page marker; Str adds a leading space to positive
        ' numbers, e.g. Str(3) gives " 3".
        If TotPaginas > 1 Then
            Prev.Texto(Contlin, 19.7, 9, "D", "0", 0, 0, 0, "Página " & Prev.PaginaAtual() & " de " & Str(TotPaginas))
        End If

        Contlin = Contlin + 0.5

        ' Drawn even when QuadroEspLinhas is empty, then with the local value 0.
        Prev.RETA(Contlin, 0.5, Contlin, 19.7, "0", QuadroEspLinhas)
        Contlin = Contlin + 0.3
        Prev.Texto(Contlin, 0.5, 9, "E", "0", 0, 0, 0, "Cliente:")
        Prev.Texto(Contlin, 3.5, 9, "E", "0", 1, 0, 0, txtCliente.Text)
        Contlin = Contlin + 0.4
        Prev.Texto(Contlin, 0.5, 9, "E", "0", 0, 0, 0, "Data de Emissão:")
        Prev.Texto(Contlin, 3.5, 9, "E", "0", 1, 0, 0, txtEmissao.Text)
        Prev.Texto(Contlin, 6.5, 9, "E", "0", 0, 0, 0, "Pedido Nº :")
        Prev.Texto(Contlin, 8.7, 9, "E", "0", 1, 0, 0, txtPedido.Text)
        Prev.Texto(Contlin, 13.5, 9, "E", "0", 0, 0, 0, "Nota Fiscal Nº :")
        Prev.Texto(Contlin, 16, 9, "E", "0", 1, 0, 0, txtNotaFiscal.Text)

        ' Contlin ends at 5.1 (3.5 + 0.5 + 0.3 + 0.4 + 0.4); cmdListagem_Click then sets 5.4
        ' itself.
        Contlin = Contlin + 0.4

    End Sub

    ''' <summary>
    ''' Loads the items of the shown certificate with their run data, prepares Prev and works out
    ''' the page count. For each page it draws the header and the item, analysis, mechanical and
    ''' impact sections for up to eight items. The last page also gets the observations and the
    ''' footer, and Apresenta then shows the result.
    ''' </summary>
    Private Sub cmdListagem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdListagem.Click

        ' C.* supplies the run columns the sections read by name (An1 to An13, LimEsc to
        ' MatPartida, CProvaA to Temperatura); the product name comes through C.Id_Produto.
        ' TipoItem is not coalesced, so a null prints like "N": its ToString is "", neither "F"
        ' nor "P".
        SQL = "Select I.Sequencia, I.Quantidade, I.TipoItem, C.*, P.Nome from "
        SQL = SQL & " ItemCertificado I, Corridas C, Produtos P where "
        SQL = SQL & " I.Id_Certificado = @Id"
        SQL = SQL & " and I.Id_Corrida = C.Id_Corrida"
        SQL = SQL & " and C.Id_Produto = P.Id_Produto"
        SQL = SQL & " Order by I.Sequencia"

        Me.Cursor = Cursors.WaitCursor
        ' A certificate with no items is reported and nothing is printed.
        If Not Busca_Registro(SQL, "Tabela", txtCodigo.Text) Then
            Me.Cursor = Cursors.Default
            MsgBox("O certificado não possui itens!")
            Exit Sub
        End If

        ' Printing stops here when Prev.Prepara returns False; Err.Clear resets the VB Err object.
        If Not Prev.Prepara Then
            Me.Cursor = Cursors.Default
            MsgBox("Por favor, reinicie o sistema!")
            Err.Clear()
            Exit Sub
        End If

        Dim PartLinha As Double
        Dim TotRegs As Integer
        Dim I As Integer
        Dim J As Integer

        Dim LinhasPorPagina As Integer
        Dim NumInicial As Integer
        Dim NumFinal As Integer

        Dim LinIni As Double
        Dim LinFim As Double
        Dim PosY As Double
        Dim EspLinhas As Integer

        Dim qtdfilhos As Integer
        Dim seqfilhos As Integer
        Dim Qtd As Double


        TotRegs = Ds.Tables("Tabela").Rows.Count

        ' Eight items per page: 8 rows give 1 page, 16 give Int(2) with remainder 0, so 2 pages,
        ' and 17 give Int(2.125) = 2 plus 1 for the remainder 1, so 3 pages.
        If TotRegs < 9 Then
            TotPaginas = 1
        Else
            TotPaginas = Int(TotRegs / 8)
            Qtd = TotRegs Mod 8
            If Qtd <> 0 Then
                TotPaginas = TotPaginas + 1
            End If
        End If


        For J = 1 To TotPaginas

            Cabecalho()

            ' Page J covers rows (J - 1) * 8 to (J - 1) * 8 + 7, capped at the last row: with 17
            ' rows, page 3 covers rows 16 to 16.
            LinhasPorPagina = J * 8

            NumInicial = LinhasPorPagina - 8


            NumFinal = NumInicial + 7
            If NumFinal > TotRegs - 1 Then NumFinal = TotRegs - 1

            ' Each page starts EspLinhas from QuadroEspLinhas, or -1 when it is empty; each
            ' section then replaces it with its own setting when that is not empty.
            If Trim(Me.QuadroEspLinhas) <> "" Then
                EspLinhas = CType(Me.QuadroEspLinhas, Integer)
            Else
                EspLinhas = -1
            End If

            'Etapa número 1 até a 8
            Contlin = 5.4

            ' The item box runs from 5.4 to 9.3 because the titles sit at 5.5, rows start at 6.1,
            ' and eight rows of 0.4 end at 9.3.
            If Trim(Me.ItensEspLinhas) <> "" Then

                EspLinhas = CType(Me.ItensEspLinhas, Integer)

                'Preenchimento dos quadrados cinzas

                If Reticulas = "1" Then
                    Prev.BOX(Contlin, 0.5, Contlin + 0.5, 19.7, "CINZACLARO", "BF", EspLinhas)
                End If

                'Desenho da Grade
                Prev.BOX(Contlin, 0.5, 9.3, 19.7, "0", "BOX", EspLinhas)
                Prev.RETA(Contlin + 0.5, 0.5, Contlin + 0.5, 19.7, "0", EspLinhas)

                Prev.RETA(Contlin, 1.45, 9.3, 1.45, "0", EspLinhas)

                Prev.RETA(Contlin, 2.75, 9.3, 2.75, "0", EspLinhas)

                If Trim(Me.ItensPadraoDim) <> "" Then Prev.RETA(Contlin, 10.5, 9.3, 10.5, "0", EspLinhas)

                Prev.RETA(Contlin, 13.4, 9.3, 13.4, "0", EspLinhas)

                Prev.RETA(Contlin, 16.45, 9.3, 16.45, "0", EspLinhas)

            End If

            Contlin = Contlin + 0.1

            Prev.Texto(Contlin, 0.6, 8, "E", "0", 1, 0, 0, Me.ItensNumSeq)
            Prev.Texto(Contlin, 2.7, 8, "D", "0", 1, 0, 0, Me.ItensQtde)
            Prev.Texto(Contlin, 2.85, 8, "E", "0", 1, 0, 0, Me.ItensDescricao)
            Prev.Texto(Contlin, 10.6, 8, "E", "0", 1, 0, 0, Me.ItensPadraoDim)
            Prev.Texto(Contlin, 13.5, 8, "E", "0", 1, 0, 0, Me.ItensEspecificacao)
            Prev.Texto(Contlin, 16.5, 8, "E", "0", 1, 0, 0, Me.ItensCorrida)

            Contlin = Contlin + 0.6
            qtdfilhos = 0
            seqfilhos = 0

            ' qtdfilhos counts rows that are not "F", and seqfilhos numbers the "F" rows that
            ' follow: rows N, P, F, F, N are labelled 1, 2, 2/1, 2/2, 3. "F" rows print no
            ' quantity. The counters restart with every section and page, so page 2 numbering
            ' starts again at 1.
            For I = NumInicial To NumFinal

                If Ds.Tables("Tabela").Rows(I).Item("TipoItem").ToString = "F" Then
                    seqfilhos = seqfilhos + 1
                    Prev.Texto(Contlin, 0.65, 7, "E", "0", 0, 0, 0, Trim(Str(qtdfilhos) + "/" + Trim(Str(seqfilhos))))
                Else
                    qtdfilhos = qtdfilhos + 1
                    seqfilhos = 0
                    Prev.Texto(Contlin, 0.65, 7, "E", "0", 0, 0, 0, Trim(Str(qtdfilhos)))
                    ' "###,##0" prints a whole number with group separators, e.g. 1234.6 gives
                    ' 1,235 with a comma separator.
                    Prev.Texto(Contlin, 2.7, 7, "D", "0", 0, 0, 0, Format(Ds.Tables("Tabela").Rows(I).Item("Quantidade"), "###,##0"))
                End If

                Prev.Texto(Contlin, 2.85, 7, "E", "0", 0, 0, 0, Ds.Tables("Tabela").Rows(I).Item("Nome").ToString)
                If Trim(Me.ItensPadraoDim) <> "" Then
                    Prev.Texto(Contlin, 10.6, 7, "E", "0", 0, 0, 0, Ds.Tables("Tabela").Rows(I).Item("PadraoDim").ToString)
                End If
                Prev.Texto(Contlin, 13.5, 7, "E", "0", 0, 0, 0, Ds.Tables("Tabela").Rows(I).Item("Especificacao").ToString)
                Prev.Texto(Contlin, 16.5, 7, "E", "0", 0, 0, 0, Ds.Tables("Tabela").Rows(I).Item("Corrida").ToString)

                Contlin = Contlin + 0.4
            Next

            'Analise Quimica

            Contlin = 9.7

            ' The analysis section starts at the fixed 9.7 however many item rows were printed.
            Prev.Texto(Contlin, 9.85, 9, "C", "0", 1, 0, 0, "ANÁLISE QUÍMICA")

            Contlin = Contlin + 0.4
            ' LinIni is 10.1 and LinFim 14.0; titles sit at 10.2 and rows start at 10.8, so eight
            ' rows end exactly at 14.0.
            LinIni = Contlin
            LinFim = Contlin + 3.9

            If Trim(Me.AnEspLinhas) <> "" Then

                EspLinhas = CType(Me.AnEspLinhas, Integer)

                'Preenchimento dos quadrados cinzas

                If Reticulas = "1" Then
                    Prev.BOX(Contlin, 0.5, Contlin + 0.5, 19.7, "CINZACLARO", "BF", EspLinhas)
                End If

                'Desenho da Grade
                Prev.BOX(Contlin, 0.5, LinFim, 19.7, "0", "BOX", EspLinhas)

                Prev.RETA(Contlin + 0.5, 0.5, Contlin + 0.5, 19.7, "0", EspLinhas)

                Prev.RETA(LinIni, 1.45, LinFim, 1.45, "0", EspLinhas)

                Prev.RETA(LinIni, 2.8, LinFim, 2.8, "0", EspLinhas)

                Prev.RETA(LinIni, 4.2, LinFim, 4.2, "0", EspLinhas)

                Prev.RETA(LinIni, 5.6, LinFim, 5.6, "0", EspLinhas)

                Prev.RETA(LinIni, 7, LinFim, 7, "0", EspLinhas)

                Prev.RETA(LinIni, 8.4, LinFim, 8.4, "0", EspLinhas)

                Prev.RETA(LinIni, 9.8, LinFim, 9.8, "0", EspLinhas)

                Prev.RETA(LinIni, 11.2, LinFim, 11.2, "0", EspLinhas)

                Prev.RETA(LinIni, 12.6, LinFim, 12.6, "0", EspLinhas)

                Prev.RETA(LinIni, 14, LinFim, 14, "0", EspLinhas)

                Prev.RETA(LinIni, 15.4, LinFim, 15.4, "0", EspLinhas)

                Prev.RETA(LinIni, 16.8, LinFim, 16.8, "0", EspLinhas)

                Prev.RETA(LinIni, 18.2, LinFim, 18.2, "0", EspLinhas)

            End If

            Contlin = Contlin + 0.1

            Prev.Texto(Contlin, 0.6, 8, "E", "0", 1, 0, 0, Me.ItensNumSeq)
            Prev.Texto(Contlin, 2.2, 8, "C", "0", 1, 0, 0, wAn1)
            Prev.Texto(Contlin, 3.6, 8, "C", "0", 1, 0, 0, wAn2)
            Prev.Texto(Contlin, 5, 8, "C", "0", 1, 0, 0, wAn3)
            Prev.Texto(Contlin, 6.4, 8, "C", "0", 1, 0, 0, wAn4)
            Prev.Texto(Contlin, 7.8, 8, "C", "0", 1, 0, 0, wAn5)
            Prev.Texto(Contlin, 9.2, 8, "C", "0", 1, 0, 0, wAn6)
            Prev.Texto(Contlin, 10.6, 8, "C", "0", 1, 0, 0, wAn7)
            Prev.Texto(Contlin, 12, 8, "C", "0", 1, 0, 0, wAn8)
            Prev.Texto(Contlin, 13.4, 8, "C", "0", 1, 0, 0, wAn9)
            Prev.Texto(Contlin, 14.8, 8, "C", "0", 1, 0, 0, wAn10)
            Prev.Texto(Contlin, 16.2, 8, "C", "0", 1, 0, 0, wAn11)
            Prev.Texto(Contlin, 17.6, 8, "C", "0", 1, 0, 0, wAn12)
            Prev.Texto(Contlin, 19, 8, "C", "0", 1, 0, 0, wAn13)

            Contlin = Contlin + 0.6
            qtdfilhos = 0
            seqfilhos = 0

            ' Same counting as the item section so labels match, but "P" rows are counted without
            ' printing a line, so the following rows move up.
            For I = NumInicial To NumFinal

                If Ds.Tables("Tabela").Rows(I).Item("TipoItem").ToString = "F" Then
                    seqfilhos = seqfilhos + 1
                Else
                    qtdfilhos = qtdfilhos + 1
                    seqfilhos = 0
                End If

                If Ds.Tables("Tabela").Rows(I).Item("TipoItem").ToString <> "P" Then
                    If Ds.Tables("Tabela").Rows(I).Item("TipoItem").ToString = "F" Then
                        Prev.Texto(Contlin, 0.65, 7, "E", "0", 0, 0, 0, Trim(Str(qtdfilhos) + "/" + Trim(Str(seqfilhos))))
                    Else
                        Prev.Texto(Contlin, 0.65, 7, "E", "0", 0, 0, 0, Trim(Str(qtdfilhos)))
                    End If

                    Prev.Texto(Contlin, 2.7, 7, "D", "0", 0, 0, 0, Ds.Tables("Tabela").Rows(I).Item("An1").ToString)
                    Prev.Texto(Contlin, 4.1, 7, "D", "0", 0, 0, 0, Ds.Tables("Tabela").Rows(I).Item("An2").ToString)
                    Prev.Texto(Contlin, 5.5, 7, "D", "0", 0, 0, 0, Ds.Tables("Tabela").Rows(I).Item("An3").ToString)
                    Prev.Texto(Contlin, 6.9, 7, "D", "0", 0, 0, 0, Ds.Tables("Tabela").Rows(I).Item("An4").ToString)
                    Prev.Texto(Contlin, 8.3, 7, "D", "0", 0, 0, 0, Ds.Tables("Tabela").Rows(I).Item("An5").ToString)
                    Prev.Texto(Contlin, 9.7, 7, "D", "0", 0, 0, 0, Ds.Tables("Tabela").Rows(I).Item("An6").ToString)
                    Prev.Texto(Contlin, 11.1, 7, "D", "0", 0, 0, 0, Ds.Tables("Tabela").Rows(I).Item("An7").ToString)
                    Prev.Texto(Contlin, 12.5, 7, "D", "0", 0, 0, 0, Ds.Tables("Tabela").Rows(I).Item("An8").ToString)
                    Prev.Texto(Contlin, 13.9, 7, "D", "0", 0, 0, 0, Ds.Tables("Tabela").Rows(I).Item("An9").ToString)
                    Prev.Texto(Contlin, 15.3, 7, "D", "0", 0, 0, 0, Ds.Tables("Tabela").Rows(I).Item("An10").ToString)
                    Prev.Texto(Contlin, 16.7, 7, "D", "0", 0, 0, 0, Ds.Tables("Tabela").Rows(I).Item("An11").ToString)
                    Prev.Texto(Contlin, 18.1, 7, "D", "0", 0, 0, 0, Ds.Tables("Tabela").Rows(I).Item("An12").ToString)
                    Prev.Texto(Contlin, 19.6, 7, "D", "0", 0, 0, 0, Ds.Tables("Tabela").Rows(I).Item("An13").ToString)

                    Contlin = Contlin + 0.4
                End If

            Next

            'Propiedades Mecânicas

            Contlin = LinFim + 0.4
            Prev.Texto(Contlin, 9.85, 9, "C", "0", 1, 0, 0, "PROPRIEDADES MECÂNICAS")

            Contlin = Contlin + 0.4
            LinIni = Contlin
            ' The title sits at 14.4, LinIni at 14.8 and LinFim at 19.1; the two title lines are
            ' at 14.9 and 15.3 and rows start at 15.9, so eight rows reach 19.1.
            LinFim = Contlin + 4.3

            If Trim(Me.PMEspLinhas) <> "" Then

                EspLinhas = CType(Me.PMEspLinhas, Integer)
                'Preenchimento dos quadrados cinzas

                If Reticulas = "1" Then
                    ' Shading 0.9 tall covers both title lines, matching the rule drawn at LinIni
                    ' + 0.9.
                    Prev.BOX(LinIni, 0.5, LinIni + 0.9, 19.7, "CINZACLARO", "BF", EspLinhas)
                End If

                'Desenho da Grade
                Prev.BOX(LinIni, 0.5, LinFim, 19.7, "0", "BOX", EspLinhas)

                Prev.RETA(LinIni + 0.9, 0.5, LinIni + 0.9, 19.7, "0", EspLinhas)

                Prev.RETA(LinIni, 1.45, LinFim, 1.45, "0", EspLinhas)

                Prev.RETA(LinIni, 4.1, LinFim, 4.1, "0", EspLinhas)

                Prev.RETA(LinIni, 6.4, LinFim, 6.4, "0", EspLinhas)

                Prev.RETA(LinIni, 8.5, LinFim, 8.5, "0", EspLinhas)

                Prev.RETA(LinIni, 10.6, LinFim, 10.6, "0", EspLinhas)

                Prev.RETA(LinIni, 12.7, LinFim, 12.7, "0", EspLinhas)

                Prev.RETA(LinIni, 16.2, LinFim, 16.2, "0", EspLinhas)

            End If

            Contlin = Contlin + 0.1

            Prev.Texto(Contlin, 0.6, 8, "E", "0", 1, 0, 0, Me.ItensNumSeq)
            Prev.Texto(Contlin, 2.85, 8, "C", "0", 1, 0, 0, Me.LEsc1)
            Prev.Texto(Contlin, 5.2, 8, "C", "0", 1, 0, 0, Me.LRes1)
            Prev.Texto(Contlin, 7.45, 8, "C", "0", 1, 0, 0, Me.Along1)
            Prev.Texto(Contlin, 9.55, 8, "C", "0", 1, 0, 0, Me.Estric1)
            Prev.Texto(Contlin, 11.65, 8, "C", "0", 1, 0, 0, Me.Dureza1)
            Prev.Texto(Contlin, 12.9, 8, "E", "0", 1, 0, 0, Me.Trat1)
            Prev.Texto(Contlin, 16.4, 8, "E", "0", 1, 0, 0, Me.MatPar1)

            Contlin = Contlin + 0.4
            Prev.Texto(Contlin, 2.85, 8, "C", "0", 1, 0, 0, Me.LEsc2)
            Prev.Texto(Contlin, 5.2, 8, "C", "0", 1, 0, 0, Me.LRes2)
            Prev.Texto(Contlin, 7.45, 8, "C", "0", 1, 0, 0, Me.Along2)
            Prev.Texto(Contlin, 9.55, 8, "C", "0", 1, 0, 0, Me.Estric2)
            Prev.Texto(Contlin, 11.65, 8, "C", "0", 1, 0, 0, Me.Dureza2)
            Prev.Texto(Contlin, 12.9, 8, "E", "0", 1, 0, 0, Me.Trat2)
            Prev.Texto(Contlin, 16.4, 8, "E", "0", 1, 0, 0, Me.MatPar2)

            Contlin = Contlin + 0.6
            qtdfilhos = 0
            seqfilhos = 0
            For I = NumInicial To NumFinal

                If Ds.Tables("Tabela").Rows(I).Item("TipoItem").ToString = "F" Then
                    seqfilhos = seqfilhos + 1
                Else
                    qtdfilhos = qtdfilhos + 1
                    seqfilhos = 0
                End If

                ' As in the analysis section, "P" rows are counted but get no line of values.
                If Ds.Tables("Tabela").Rows(I).Item("TipoItem").ToString <> "P" Then
                    If Ds.Tables("Tabela").Rows(I).Item("TipoItem").ToString = "F" Then
                        Prev.Texto(Contlin, 0.65, 7, "E", "0", 0, 0, 0, Trim(Str(qtdfilhos) + "/" + Trim(Str(seqfilhos))))
                    Else
                        Prev.Texto(Contlin, 0.65, 7, "E", "0", 0, 0, 0, Trim(Str(qtdfilhos)))
                    End If

                    Prev.Texto(Contlin, 3.9, 7, "D", "0", 0, 0, 0, Ds.Tables("Tabela").Rows(I).Item("LimEsc").ToString)
                    Prev.Texto(Contlin, 6.2, 7, "D", "0", 0, 0, 0, Ds.Tables("Tabela").Rows(I).Item("LimRes").ToString)
                    Prev.Texto(Contlin, 8.3, 7, "D", "0", 0, 0, 0, Ds.Tables("Tabela").Rows(I).Item("Along").ToString)
                    Prev.Texto(Contlin, 10.4, 7, "D", "0", 0, 0, 0, Ds.Tables("Tabela").Rows(I).Item("Estric").ToString)
                    Prev.Texto(Contlin, 12.5, 7, "D", "0", 0, 0, 0, Ds.Tables("Tabela").Rows(I).Item("Dureza").ToString)
                    Prev.Texto(Contlin, 12.9, 7, "E", "0", 0, 0, 0, Ds.Tables("Tabela").Rows(I).Item("TratTermico").ToString)
                    Prev.Texto(Contlin, 16.4, 7, "E", "0", 0, 0, 0, Ds.Tables("Tabela").Rows(I).Item("MatPartida").ToString)

                    Contlin = Contlin + 0.4

                End If

            Next

            'Testes de Impacto

            Contlin = LinFim + 0.4

            Contlin = Contlin + 0.4
            LinIni = Contlin
            ' LinIni is 19.9 and LinFim 25.0, which leaves the observations 0.4 below the box.
            LinFim = Contlin + 5.1

            If Trim(Me.ImpEspLinhas) <> "" Then

                EspLinhas = CType(Me.ImpEspLinhas, Integer)

                'Preenchimento dos quadrados cinzas
                If Reticulas = "1" Then
                    Prev.BOX(LinIni, 0.5, LinIni + 1.5, 19.7, "CINZACLARO", "BF", EspLinhas)
                End If

                'Desenho da Grade

                Prev.BOX(LinIni, 0.5, LinFim, 19.7, "0", "BOX", EspLinhas)
                ' The divider at x 12.4 splits the box into impact tests on the left and
                ' observations on the right.
                Prev.RETA(LinIni, 12.4, LinFim, 12.4, "0", EspLinhas)


            End If
            ' Inserção de observações
            Prev.Texto(LinFim + 0.4, 0.6, 8, "E", "0", 0, 1, 0, Me.ImpObser)
            Contlin = Contlin + 0.1

            ' The title sits at 20.0 over the tests; OBSERVAÇÕES sits 0.5 lower, over the
            ' right-hand part.
            Prev.Texto(Contlin, 6.4, 9, "C", "0", 1, 0, 0, "TESTE DE IMPACTO")

            Prev.Texto(Contlin + 0.5, 16, 8, "C", "0", 1, 0, 0, "OBSERVAÇÕES")

            Contlin = Contlin + 0.5
            ' The rule under the title stops at x 12.4, so it crosses only the test columns.
            If Trim(Me.ImpEspLinhas) <> "" Then Prev.RETA(Contlin, 0.5, Contlin, 12.4, "0", EspLinhas)

            Contlin = Contlin + 0.1

            Prev.Texto(Contlin, 1, 8, "C", "0", 1, 0, 0, Me.ItensNumSeq)
            Prev.Texto(Contlin, 2.15, 8, "C", "0", 1, 0, 0, Me.ImpCPA1)
            Prev.Texto(Contlin, 3.55, 8, "C", "0", 1, 0, 0, Me.ImpCPB1)
            Prev.Texto(Contlin, 4.95, 8, "C", "0", 1, 0, 0, Me.ImpCPC1)
            Prev.Texto(Contlin, 6.3, 8, "C", "0", 1, 0, 0, Me.ImpMed1)
            Prev.Texto(Contlin, 8.55, 8, "C", "0", 1, 0, 0, Me.ImpDim1)
            Prev.Texto(Contlin, 11.3, 8, "C", "0", 1, 0, 0, Me.ImpCharpy)

            Contlin = Contlin + 0.4
            Prev.Texto(Contlin, 2.15, 8, "C", "0", 1, 0, 0, Me.ImpCPA2)
            Prev.Texto(Contlin, 3.55, 8, "C", "0", 1, 0, 0, Me.ImpCPB2)
            Prev.Texto(Contlin, 4.95, 8, "C", "0", 1, 0, 0, Me.ImpCPC2)
            Prev.Texto(Contlin, 6.3, 8, "C", "0", 1, 0, 0, Me.ImpMed2)
            Prev.Texto(Contlin, 8.55, 8, "C", "0", 1, 0, 0, Me.ImpDim2)
            Prev.Texto(Contlin, 10.75, 8, "C", "0", 1, 0, 0, Me.ImpTipo)
            Prev.Texto(Contlin, 11.85, 8, "C", "0", 1, 0, 0, Me.ImpTemp)

            Contlin = Contlin + 0.4

            If Trim(Me.ImpEspLinhas) <> "" Then Prev.RETA(Contlin, 0.5, Contlin, 19.7, "0", EspLinhas)

            ' 21.4 - 0.9 brings Contlin back to 20.5, so the column dividers start under the title
            ' rule; the one at 11.25 starts 0.9 lower and splits only the second title line,
            ' leaving ImpCharpy across both columns.
            Contlin = Contlin - 0.9

            If Trim(Me.ImpEspLinhas) <> "" Then
                Prev.RETA(Contlin, 1.45, LinFim, 1.45, "0", EspLinhas)
                Prev.RETA(Contlin, 2.85, LinFim, 2.85, "0", EspLinhas)
                Prev.RETA(Contlin, 4.25, LinFim, 4.25, "0", EspLinhas)
                Prev.RETA(Contlin, 5.6, LinFim, 5.6, "0", EspLinhas)
                Prev.RETA(Contlin, 7.05, LinFim, 7.05, "0", EspLinhas)
                Prev.RETA(Contlin, 10.25, LinFim, 10.25, "0", EspLinhas)
                Prev.RETA(Contlin + 0.9, 11.25, LinFim, 11.25, "0", EspLinhas)
            End If

            ' 20.5 + 1.15 puts the first row at 21.65; PosY keeps that value so the observations
            ' can start on the same line.
            Contlin = Contlin + 1.15

            PosY = Contlin
            qtdfilhos = 0
            seqfilhos = 0

            For I = NumInicial To NumFinal

                If Ds.Tables("Tabela").Rows(I).Item("TipoItem").ToString = "F" Then
                    seqfilhos = seqfilhos + 1
                Else
                    qtdfilhos = qtdfilhos + 1
                    seqfilhos = 0
                End If

                If Ds.Tables("Tabela").Rows(I).Item("TipoItem").ToString <> "P" Then

                    If Ds.Tables("Tabela").Rows(I).Item("TipoItem").ToString = "F" Then
                        Prev.Texto(Contlin, 0.65, 7, "E", "0", 0, 0, 0, Trim(Str(qtdfilhos) + "/" + Trim(Str(seqfilhos))))
                    Else
                        Prev.Texto(Contlin, 0.65, 7, "E", "0", 0, 0, 0, Trim(Str(qtdfilhos)))
                    End If
                    Prev.Texto(Contlin, 2.79, 7, "D", "0", 0, 0, 0, Ds.Tables("Tabela").Rows(I).Item("CProvaA").ToString)
                    Prev.Texto(Contlin, 4.2, 7, "D", "0", 0, 0, 0, Ds.Tables("Tabela").Rows(I).Item("CProvaB").ToString)
                    Prev.Texto(Contlin, 5.55, 7, "D", "0", 0, 0, 0, Ds.Tables("Tabela").Rows(I).Item("CProvaC").ToString)
                    Prev.Texto(Contlin, 7, 7, "D", "0", 0, 0, 0, Ds.Tables("Tabela").Rows(I).Item("Media").ToString)
                    Prev.Texto(Contlin, 7.15, 7, "E", "0", 0, 0, 0, Ds.Tables("Tabela").Rows(I).Item("Dimensao").ToString)
                    Prev.Texto(Contlin, 10.75, 7, "C", "0", 0, 0, 0, Ds.Tables("Tabela").Rows(I).Item("CharpyTipo").ToString)
                    Prev.Texto(Contlin, 12.2, 7, "D", "0", 0, 0, 0, Ds.Tables("Tabela").Rows(I).Item("Temperatura").ToString)
                    Contlin = Contlin + 0.4

                End If

            Next

            ' Last page only: the eight observation lines are printed from PosY at x 12.5, right
            ' of the divider, and the footer goes at LinFim + 1.5 = 26.5.
            If J = TotPaginas Then

                Contlin = PosY

                Prev.Texto(Contlin, 12.5, 7, "E", "0", 0, 0, 0, txtObser1.Text)
                Contlin = Contlin + 0.4
                Prev.Texto(Contlin, 12.5, 7, "E", "0", 0, 0, 0, txtObser2.Text)
                Contlin = Contlin + 0.4
                Prev.Texto(Contlin, 12.5, 7, "E", "0", 0, 0, 0, txtObser3.Text)
                Contlin = Contlin + 0.4
                Prev.Texto(Contlin, 12.5, 7, "E", "0", 0, 0, 0, txtObser4.Text)
                Contlin = Contlin + 0.4
                Prev.Texto(Contlin, 12.5, 7, "E", "0", 0, 0, 0, txtObser5.Text)
                Contlin = Contlin + 0.4
                Prev.Texto(Contlin, 12.5, 7, "E", "0", 0, 0, 0, txtObser6.Text)
                Contlin = Contlin + 0.4
                Prev.Texto(Contlin, 12.5, 7, "E", "0", 0, 0, 0, txtObser7.Text)
                Contlin = Contlin + 0.4
                Prev.Texto(Contlin, 12.5, 7, "E", "0", 0, 0, 0, txtObser8.Text)
                Contlin = Contlin + 0.4

                Contlin = LinFim + 1.5

                ' Inserção de rodapé
                If Me.RodTamLinha > 0 Then

                    ' A RodTamLinha of 6 draws the rule from 13.7 to 19.7, with its right end
                    ' fixed at 19.7.
                    PartLinha = 19.7 - Me.RodTamLinha

                    Prev.RETA(Contlin, PartLinha, Contlin, 19.7, "0", 0)

                End If

                Contlin = Contlin + 0.2

                Prev.Texto(Contlin, 19.7, 9, "D", "0", 0, 0, 0, Me.RodTexto)

            End If

        Next


        ' Called once, after every page has been drawn.
        Prev.Apresenta(1)

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Shows frmItemCertificado modally with no product selected. A Tag of 1 means the dialog was
    ''' confirmed. The new row then takes the run columns from the dialog grid row given by
    ''' cmdOK.Tag, the product and quantity from its fields, and TipoItem from the option buttons.
    ''' </summary>
    Private Sub cmdNovoItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNovoItem.Click
        Dim LinAltera As Integer


        frmItemCertificado.txtProduto.ID = 0
        frmItemCertificado.ShowDialog()

        If frmItemCertificado.Tag = 1 Then

            ' Raising RowCount by one appends an empty row, and A takes its index for the
            ' assignments below.
            Grade.RowCount = Grade.Rows.Count + 1
            A = Grade.Rows.Count - 1

            LinAltera = frmItemCertificado.cmdOK.Tag

            Grade.Rows(A).Cells("Id_Corrida").Value = frmItemCertificado.Grade.Rows(LinAltera).Cells("Id_Corrida").Value.ToString
            Grade.Rows(A).Cells("Id_Produto").Value = frmItemCertificado.txtProduto.ID
            Grade.Rows(A).Cells("NomeProduto").Value = frmItemCertificado.txtProduto.Text
            Grade.Rows(A).Cells("Quantidade").Value = frmItemCertificado.txtQuantidade.Text
            Grade.Rows(A).Cells("PadraoDim").Value = frmItemCertificado.Grade.Rows(LinAltera).Cells("PadraoDim").Value.ToString
            Grade.Rows(A).Cells("Especificacao").Value = frmItemCertificado.Grade.Rows(LinAltera).Cells("Especificacao").Value.ToString
            Grade.Rows(A).Cells("Corrida").Value = frmItemCertificado.Grade.Rows(LinAltera).Cells("Corrida").Value.ToString
            Grade.Rows(A).Cells("NomePessoa").Value = frmItemCertificado.Grade.Rows(LinAltera).Cells("NomePessoa").Value.ToString

            If frmItemCertificado.optNormal.Checked = True Then
                Grade.Rows(A).Cells("TipoItem").Value = "N"
            ElseIf frmItemCertificado.optPai.Checked = True Then
                Grade.Rows(A).Cells("TipoItem").Value = "P"
            Else
                Grade.Rows(A).Cells("TipoItem").Value = "F"

            End If

        End If
        ' Assigning Nothing discards the default form instance, so the next use starts from a new
        ' instance instead of the values left by this one.
        frmItemCertificado = Nothing

        Me.Focus()

    End Sub

    ''' <summary>
    ''' Preloads the dialog from the row whose index is in cmdAlterarItem.Tag; a TipoItem other than
    ''' "N" or "P" selects optFilho. After confirmation that same row is overwritten in place.
    ''' </summary>
    Private Sub cmdAlterarItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAlterarItem.Click
        Dim LinAltera As Integer

        If Grade.Rows.Count = 0 Then Exit Sub

        frmItemCertificado.txtId_Corrida.Text = Grade.Rows.Item(cmdAlterarItem.Tag).Cells("Id_Corrida").Value
        frmItemCertificado.txtProduto.ID = Grade.Rows.Item(cmdAlterarItem.Tag).Cells("Id_Produto").Value
        frmItemCertificado.txtProduto.Text = Grade.Rows.Item(cmdAlterarItem.Tag).Cells("NomeProduto").Value.ToString
        frmItemCertificado.txtQuantidade.Text = Grade.Rows.Item(cmdAlterarItem.Tag).Cells("Quantidade").Value.ToString
        If Grade.Rows.Item(cmdAlterarItem.Tag).Cells("TipoItem").Value = "N" Then
            frmItemCertificado.optNormal.Checked = True
        ElseIf Grade.Rows.Item(cmdAlterarItem.Tag).Cells("TipoItem").Value = "P" Then
            frmItemCertificado.optPai.Checked = True
        Else
            frmItemCertificado.optFilho.Checked = True

        End If
        frmItemCertificado.ShowDialog()

        ' A Tag of 1 means the dialog was confirmed; A takes the edited row index so that row is
        ' replaced rather than a new one added.
        If frmItemCertificado.Tag = 1 Then

            A = cmdAlterarItem.Tag
            LinAltera = frmItemCertificado.cmdOK.Tag

            Grade.Rows(A).Cells("Id_Corrida").Value = frmItemCertificado.Grade.Rows(LinAltera).Cells("Id_Corrida").Value.ToString
            Grade.Rows(A).Cells("Id_Produto").Value = frmItemCertificado.txtProduto.ID
            Grade.Rows(A).Cells("NomeProduto").Value = frmItemCertificado.txtProduto.Text
            Grade.Rows(A).Cells("Quantidade").Value = frmItemCertificado.txtQuantidade.Text
            Grade.Rows(A).Cells("PadraoDim").Value = frmItemCertificado.Grade.Rows(LinAltera).Cells("PadraoDim").Value.ToString
            Grade.Rows(A).Cells("Especificacao").Value = frmItemCertificado.Grade.Rows(LinAltera).Cells("Especificacao").Value.ToString
            Grade.Rows(A).Cells("Corrida").Value = frmItemCertificado.Grade.Rows(LinAltera).Cells("Corrida").Value.ToString
            Grade.Rows(A).Cells("NomePessoa").Value = frmItemCertificado.Grade.Rows(LinAltera).Cells("NomePessoa").Value.ToString
            If frmItemCertificado.optNormal.Checked = True Then
                Grade.Rows(A).Cells("TipoItem").Value = "N"
            ElseIf frmItemCertificado.optPai.Checked = True Then
                Grade.Rows(A).Cells("TipoItem").Value = "P"
            Else
                Grade.Rows(A).Cells("TipoItem").Value = "F"
            End If

        End If

        frmItemCertificado = Nothing

        Grade.Focus()

    End Sub

    ''' <summary>
    ''' Keeps the index of the current row in cmdAlterarItem.Tag for the change and delete handlers.
    ''' </summary>
    Private Sub Grade_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grade.RowEnter
        cmdAlterarItem.Tag = e.RowIndex

    End Sub

    ''' <summary>
    ''' Removes the selected row from the grid only; the database changes when cmdGravar_Click
    ''' deletes and reinserts the items.
    ''' </summary>
    Private Sub cmdExcluirItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcluirItem.Click
        If Grade.Rows.Count > 0 Then
            A = cmdAlterarItem.Tag
            Grade.Rows.RemoveAt(A)

        End If

    End Sub

    ''' <summary>
    ''' Copies the eight observation columns of the record chosen in txtObservacoes into txtObser1
    ''' to txtObser8, where they can still be edited; they are saved with the certificate and
    ''' printed on its last page.
    ''' </summary>
    Private Sub txtObservacoes_AposLeitura() Handles txtObservacoes.AposLeitura
        txtObser1.Text = txtObservacoes.Fields("Obser1").ToString
        txtObser2.Text = txtObservacoes.Fields("Obser2").ToString
        txtObser3.Text = txtObservacoes.Fields("Obser3").ToString
        txtObser4.Text = txtObservacoes.Fields("Obser4").ToString
        txtObser5.Text = txtObservacoes.Fields("Obser5").ToString
        txtObser6.Text = txtObservacoes.Fields("Obser6").ToString
        txtObser7.Text = txtObservacoes.Fields("Obser7").ToString
        txtObser8.Text = txtObservacoes.Fields("Obser8").ToString
    End Sub

    Private Sub frmCertificados_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

    End Sub

    Private Sub Busca_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Busca.Load

    End Sub

    Private Sub txtCliente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtObservacoes_AutoSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtObservacoes.AutoSizeChanged

    End Sub

    Private Sub txtObservacoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtObservacoes.Load

    End Sub

    ''' <summary>
    ''' A nonzero Id_Retornado after the dialog closes is put into Busca and loaded; a value left at
    ''' 0 leaves the form unchanged.
    ''' </summary>
    Private Sub cmdBusca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBusca.Click

        Id_Retornado = 0

        frmBuscaCertificado.Tag = 0

        frmBuscaCertificado.ShowDialog()

        If Id_Retornado <> 0 Then
            Busca.ID = Id_Retornado
            Busca_AposLeitura()
        End If

    End Sub

    Private Sub Grade_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grade.CellContentClick
    End Sub

    ''' <summary>
    ''' Same cleanup as Busca_AntesDeBuscarID: the client code is reduced through SoNumeros, and an
    ''' empty result becomes 0.
    ''' </summary>
    Private Sub txtCliente_AntesDeBuscarID(ByRef Cancel As Boolean) Handles txtCliente.AntesDeBuscarID
        txtCliente.ID = SoNumeros(txtCliente.ID)
        If Trim(txtCliente.ID) = "" Then txtCliente.ID = 0

    End Sub

    Private Sub txtCliente_Load_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCliente.Load

    End Sub

End Class
