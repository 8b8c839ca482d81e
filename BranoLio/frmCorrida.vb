' Loads, shows and saves one row of the Corridas table. On load it reads ConfigCert to decide
' which of the thirteen An label and text box pairs are visible. If Id_Corrida was filled in, it
' then reads that Corridas row into Dr, and Mostra copies its columns into the WayText controls of
' the form and of three panels. cmdGravar_Click checks the supplier and the number, then inserts
' or updates the row inside one transaction, depending on cmdGravar.Tag. On success it sets
' frmProdutos.Retorno_PoPup to 1 and closes; Tag "C" makes the form a read-only consultation.
Imports FirebirdSql.Data.FirebirdClient
Imports DalteTia
Imports BelneRex
Public Class frmCorrida
    ''' <summary>
    ''' Key of the row to show. It must be assigned before Load runs, because Load is the only place
    ''' that reads it. A blank value means a new record: txtCodigo stays blank and the supplier ID
    ''' starts at 0.
    ''' </summary>
    Public Id_Corrida As String
    Private Operacao As String
    ''' <summary>
    ''' Shared between Load and Mostra. Ler_Registro positions it on a row, and Mostra reads columns
    ''' from whatever row it still holds, so Mostra must only run right after a successful read of
    ''' Corridas.
    ''' </summary>
    Private Dr As FbDataReader ' Cria um Data Reader
    ''' <summary>
    ''' Cn is handed to Ler_Registro on load and is replaced by a new connection in cmdGravar_Click;
    ''' Cmd is rebuilt on each save.
    ''' </summary>
    Private Cn As FbConnection
    Private Cmd As FbCommand
    ''' <summary>
    ''' Set to True once Mostra has filled the controls from Dr.
    ''' </summary>
    Private Mostrando As Boolean
    Private SQL As String ' Qual a será a instrução SQL

    Private Sub frmCorrida_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The row returned from ConfigCert supplies the captions for the thirteen An fields. If no
        ' row comes back, the labels and boxes keep their designer text and visibility.
        If Ler_Registro("Select * from ConfigCert", Cn, Dr) Then
            lblAn1.Text = Dr("An1").ToString
            lblAn2.Text = Dr("An2").ToString
            lblAn3.Text = Dr("An3").ToString
            lblAn4.Text = Dr("An4").ToString
            lblAn5.Text = Dr("An5").ToString
            lblAn6.Text = Dr("An6").ToString
            lblAn7.Text = Dr("An7").ToString
            lblAn8.Text = Dr("An8").ToString
            lblAn9.Text = Dr("An9").ToString
            lblAn10.Text = Dr("An10").ToString
            lblAn11.Text = Dr("An11").ToString
            lblAn12.Text = Dr("An12").ToString
            lblAn13.Text = Dr("An13").ToString
            ' A caption that is blank or only spaces hides its label; for example, An4 = "  "
            ' trims to "" so lblAn4.Visible becomes False.
            lblAn1.Visible = Trim(lblAn1.Text) <> ""
            lblAn2.Visible = Trim(lblAn2.Text) <> ""
            lblAn3.Visible = Trim(lblAn3.Text) <> ""
            lblAn4.Visible = Trim(lblAn4.Text) <> ""
            lblAn5.Visible = Trim(lblAn5.Text) <> ""
            lblAn6.Visible = Trim(lblAn6.Text) <> ""
            lblAn7.Visible = Trim(lblAn7.Text) <> ""
            lblAn8.Visible = Trim(lblAn8.Text) <> ""
            lblAn9.Visible = Trim(lblAn9.Text) <> ""
            lblAn10.Visible = Trim(lblAn10.Text) <> ""
            lblAn11.Visible = Trim(lblAn11.Text) <> ""
            lblAn12.Visible = Trim(lblAn12.Text) <> ""
            lblAn13.Visible = Trim(lblAn13.Text) <> ""
            ' Each text box follows its label's caption, so an An field without a caption can be
            ' neither seen nor edited here. Its text is still sent to the database by
            ' cmdGravar_Click, because hidden boxes are bound too.
            txtAn1.Visible = Trim(lblAn1.Text) <> ""
            txtAn2.Visible = Trim(lblAn2.Text) <> ""
            txtAn3.Visible = Trim(lblAn3.Text) <> ""
            txtAn4.Visible = Trim(lblAn4.Text) <> ""
            txtAn5.Visible = Trim(lblAn5.Text) <> ""
            txtAn6.Visible = Trim(lblAn6.Text) <> ""
            txtAn7.Visible = Trim(lblAn7.Text) <> ""
            txtAn8.Visible = Trim(lblAn8.Text) <> ""
            txtAn9.Visible = Trim(lblAn9.Text) <> ""
            txtAn10.Visible = Trim(lblAn10.Text) <> ""
            txtAn11.Visible = Trim(lblAn11.Text) <> ""
            txtAn12.Visible = Trim(lblAn12.Text) <> ""
            txtAn13.Visible = Trim(lblAn13.Text) <> ""
        End If

        ' Shown as the record code; on update this text is the value bound to @Id_Corrida.
        txtCodigo.Text = Id_Corrida

        ' The supplier lookup gets the global connection string before an ID is set on it below or
        ' in Mostra.
        txtFornecedor.Way_StringConexao = strConexao
        ' se Id_Corrida informado, carrega o registro
        If Trim(Id_Corrida) <> "" Then
            ' CLng turns the code into a number before it is joined into the SQL; for example,
            ' "12" yields "... where Id_Corrida = 12". A non-numeric Id_Corrida raises a
            ' conversion error here.
            SQL = "Select * from Corridas where Id_Corrida = " & CLng(txtCodigo.Text).ToString()
            If Ler_Registro(SQL, Cn, Dr) Then
                Call Mostra()
                ' In consultation mode the supplier and the save button are disabled, and focus
                ' moves to the return button.
                If cmdGravar.Tag = "C" Then 'Form de consulta
                    txtFornecedor.Enabled = False
                    cmdGravar.Enabled = False
                    cmdRetornar.Focus()
                End If
            End If
        Else
            ' A new record starts with supplier ID 0.
            txtFornecedor.ID() = 0
        End If


    End Sub

    ''' <summary>
    ''' Copies the current Dr row into the form, starting with the supplier ID from Id_Pessoa. Four
    ''' identical passes then walk the direct children of the form, pnAnalise, pnProp and pnTeste,
    ''' because each Controls collection lists only one level. Controls nested deeper than these
    ''' panels are not filled.
    ''' </summary>
    Private Sub Mostra()
        ' Refresh runs after the ID is set; cmdGravar_Click also refreshes the control before it
        ' reads Valido.
        txtFornecedor.ID() = Dr("Id_Pessoa").ToString
        txtFornecedor.Refresh()
        Mostrando = True
        ' para cada objeto do form
        Dim box As Control
        Dim ObjetoVerificado As BelneRex.WayText
        Dim Campo As String

        For Each box In Me.Controls

            ' se ele for uma instancia de um TextBox
            If TypeOf box Is BelneRex.WayText Then

                ' converte o Objeto para o tipo do Objeto
                ObjetoVerificado = CType(box, BelneRex.WayText)
                ' Only controls whose data source is "Tabela" are bound; any others keep their
                ' current text.
                If ObjetoVerificado.WayNameDs = "Tabela" Then
                    ' With Tag "C" each bound box is made read-only as it is filled.
                    If cmdGravar.Tag = "C" Then 'Form de consulta
                        ObjetoVerificado.ReadOnly = True
                    End If
                    Campo = ObjetoVerificado.WayFieldDs
                    ' A blank WayFieldDs means the box is tied to no column, so it is skipped.
                    If Trim(Campo) <> "" Then
                        ' A NULL column falls back to the control's own WayDefaultValue rather
                        ' than to an empty string.
                        If Not IsDBNull(Dr(Campo)) Then
                            ObjetoVerificado.Text = Dr(Campo).ToString
                        Else
                            ObjetoVerificado.Text = ObjetoVerificado.WayDefaultValue
                        End If
                    End If
                End If
            End If
        Next ' box
        ' para cada objeto do painel 
        For Each box In pnAnalise.Controls
            If TypeOf box Is BelneRex.WayText Then
                ObjetoVerificado = CType(box, BelneRex.WayText)

                If ObjetoVerificado.WayNameDs = "Tabela" Then
                    If cmdGravar.Tag = "C" Then 'Form de consulta
                        ObjetoVerificado.ReadOnly = True
                    End If
                    Campo = ObjetoVerificado.WayFieldDs
                    If Trim(Campo) <> "" Then
                        If Not IsDBNull(Dr(Campo)) Then
                            ObjetoVerificado.Text = Dr(Campo).ToString
                        Else
                            ObjetoVerificado.Text = ObjetoVerificado.WayDefaultValue
                        End If
                    End If
                End If
            End If
        Next   ' box
        ' para cada objeto do painel 
        For Each box In pnProp.Controls
            If TypeOf box Is BelneRex.WayText Then
                ObjetoVerificado = CType(box, BelneRex.WayText)
                If ObjetoVerificado.WayNameDs = "Tabela" Then
                    If cmdGravar.Tag = "C" Then 'Form de consulta
                        ObjetoVerificado.ReadOnly = True
                    End If
                    Campo = ObjetoVerificado.WayFieldDs
                    If Trim(Campo) <> "" Then
                        If Not IsDBNull(Dr(Campo)) Then
                            ObjetoVerificado.Text = Dr(Campo).ToString
                        Else
                            ObjetoVerificado.Text = ObjetoVerificado.WayDefaultValue
                        End If
                    End If
                End If
            End If
        Next  ' box
        ' para cada objeto do painel 
        For Each box In pnTeste.Controls
            If TypeOf box Is BelneRex.WayText Then

                ObjetoVerificado = CType(box, BelneRex.WayText)
                If ObjetoVerificado.WayNameDs = "Tabela" Then
                    If cmdGravar.Tag = "C" Then 'Form de consulta
                        ObjetoVerificado.ReadOnly = True
                    End If
                    Campo = ObjetoVerificado.WayFieldDs
                    If Trim(Campo) <> "" Then
                        If Not IsDBNull(Dr(Campo)) Then
                            ObjetoVerificado.Text = Dr(Campo).ToString
                        Else
                            ObjetoVerificado.Text = ObjetoVerificado.WayDefaultValue
                        End If
                    End If
                End If
            End If
        Next  ' box
    End Sub

    Private Sub cmdRetornar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRetornar.Click
        Me.Close()
    End Sub

    Private Sub cmdGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGravar.Click
        ' This local SQL shadows the class field, so the statement built here is never seen by
        ' Load or Mostra.
        Dim SQL As String    ' Qual a será a instrução SQL

        ' The supplier must be valid and the number non-blank. Either failure shows a message and
        ' returns before any connection is opened.
        txtFornecedor.Refresh()
        ' Fornecedor Selecionado Falso?
        If txtFornecedor.Valido = False Then
            MsgBox("Selecione corretamente o Fornecedor!")
            Exit Sub
        End If
        If Trim(txtCorrida.Text) = "" Then
            MsgBox("Informe o número da corrida!")
            Exit Sub
        End If

        Try
            ' A fresh connection is opened for each save. Any exception raised before the inner
            ' Try, including a failed Open, lands in the outer Catch and is reported as a
            ' connection failure, with no transaction to undo.
            Cn = New FbConnection(strConexao)
            If Cn.State = ConnectionState.Closed Then Cn.Open()
            Cmd = Cn.CreateCommand
            ' The statement runs inside this transaction, which the inner Try either commits or
            ' rolls back.
            Cmd.Transaction = Cn.BeginTransaction()

            ' Tag "I" inserts. Any other Tag value updates the row whose key is in txtCodigo.
            If cmdGravar.Tag = "I" Then
                SQL = "INSERT INTO Corridas ("
                SQL &= " Id_Corrida,"
                SQL &= " Id_Produto,"
                SQL &= " Id_Pessoa,"
                SQL &= " Corrida,"
                SQL &= " Especificacao,"
                SQL &= " PadraoDim,"
                SQL &= " An1,"
                SQL &= " An2,"
                SQL &= " An3,"
                SQL &= " An4,"
                SQL &= " An5,"
                SQL &= " An6,"
                SQL &= " An7,"
                SQL &= " An8,"
                SQL &= " An9,"
                SQL &= " An10,"
                SQL &= " An11,"
                SQL &= " An12,"
                SQL &= " An13,"
                SQL &= " LimEsc,"
                SQL &= " LimRes,"
                SQL &= " Along,"
                SQL &= " Estric,"
                SQL &= " Dureza,"
                SQL &= " TratTermico,"
                SQL &= " MatPartida,"
                SQL &= " CharpyTipo,"
                SQL &= " Temperatura,"
                SQL &= " CProvaA,"
                SQL &= " CProvaB,"
                SQL &= " CProvaC,"
                SQL &= " Media,"
                SQL &= " Dimensao"
                SQL &= " ) "
                ' The new key is computed inside the INSERT as the largest existing Id_Corrida
                ' plus one. Coalesce turns the NULL max of an empty table into 0, giving 1;
                ' existing keys 1 to 7 give 8. The form does not read the new key back.
                SQL &= " Values ((Select coalesce(max(Id_Corrida),0) + 1 from Corridas), "
                SQL &= "@Id_Produto, "
                SQL &= "@Id_Pessoa, "
                SQL &= "@Corrida, "
                SQL &= "@Especificacao, "
                SQL &= "@PadraoDim, "
                SQL &= "@An1, "
                SQL &= "@An2, "
                SQL &= "@An3, "
                SQL &= "@An4, "
                SQL &= "@An5, "
                SQL &= "@An6, "
                SQL &= "@An7, "
                SQL &= "@An8, "
                SQL &= "@An9, "
                SQL &= "@An10, "
                SQL &= "@An11, "
                SQL &= "@An12, "
                SQL &= "@An13, "
                SQL &= "@LimEsc, "
                SQL &= "@LimRes, "
                SQL &= "@Along, "
                SQL &= "@Estric, "
                SQL &= "@Dureza, "
                SQL &= "@TratTermico, "
                SQL &= "@MatPartida, "
                SQL &= "@CharpyTipo, "
                SQL &= "@Temperatura, "
                SQL &= "@CProvaA, "
                SQL &= "@CProvaB, "
                SQL &= "@CProvaC, "
                SQL &= "@Media, "
                SQL &= "@Dimensao)"

            Else
                SQL = "Update Corridas set "
                SQL &= " Id_Produto = @Id_Produto,"
                SQL &= " Id_Pessoa = @Id_Pessoa,"
                SQL &= " Corrida = @Corrida,"
                SQL &= " Especificacao = @Especificacao,"
                SQL &= " PadraoDim = @PadraoDim,"
                SQL &= " An1 = @An1,"
                SQL &= " An2 = @An2,"
                SQL &= " An3 = @An3,"
                SQL &= " An4 = @An4,"
                SQL &= " An5 = @An5,"
                SQL &= " An6 = @An6,"
                SQL &= " An7 = @An7,"
                SQL &= " An8 = @An8,"
                SQL &= " An9 = @An9,"
                SQL &= " An10 = @An10,"
                SQL &= " An11 = @An11,"
                SQL &= " An12 = @An12,"
                SQL &= " An13 = @An13,"
                SQL &= " LimEsc = @LimEsc,"
                SQL &= " LimRes = @LimRes,"
                SQL &= " Along = @Along,"
                SQL &= " Estric = @Estric,"
                SQL &= " Dureza = @Dureza,"
                SQL &= " TratTermico = @TratTermico,"
                SQL &= " MatPartida = @MatPartida,"
                SQL &= " CharpyTipo = @CharpyTipo,"
                SQL &= " Temperatura = @Temperatura,"
                SQL &= " CProvaA = @CProvaA,"
                SQL &= " CProvaB = @CProvaB,"
                SQL &= " CProvaC = @CProvaC,"
                SQL &= " Media = @Media,"
                SQL &= " Dimensao = @Dimensao"
                SQL &= " where Id_Corrida = @Id_Corrida"
                ' Only the update binds @Id_Corrida, since the insert text has no such
                ' placeholder.
                Cmd.Parameters.AddWithValue("@Id_Corrida", txtCodigo.Text)

            End If
            ' The product key is read from txtCodigo on frmProdutos, so the record is tied to
            ' whatever product that form is showing at save time.
            Cmd.Parameters.AddWithValue("@Id_Produto", frmProdutos.txtCodigo.Text)
            ' The remaining values are bound as text taken straight from the boxes, so any
            ' conversion to the column types is left to the driver and the database.
            Cmd.Parameters.AddWithValue("@Id_Pessoa", txtFornecedor.ID)
            Cmd.Parameters.AddWithValue("@Corrida", txtCorrida.Text)
            Cmd.Parameters.AddWithValue("@Especificacao", txtEspecificacao.Text)
            Cmd.Parameters.AddWithValue("@PadraoDim", txtPadraoDim.Text)
            Cmd.Parameters.AddWithValue("@An1", txtAn1.Text)
            Cmd.Parameters.AddWithValue("@An2", txtAn2.Text)
            Cmd.Parameters.AddWithValue("@An3", txtAn3.Text)
            Cmd.Parameters.AddWithValue("@An4", txtAn4.Text)
            Cmd.Parameters.AddWithValue("@An5", txtAn5.Text)
            Cmd.Parameters.AddWithValue("@An6", txtAn6.Text)
            Cmd.Parameters.AddWithValue("@An7", txtAn7.Text)
            Cmd.Parameters.AddWithValue("@An8", txtAn8.Text)
            Cmd.Parameters.AddWithValue("@An9", txtAn9.Text)
            Cmd.Parameters.AddWithValue("@An10", txtAn10.Text)
            Cmd.Parameters.AddWithValue("@An11", txtAn11.Text)
            Cmd.Parameters.AddWithValue("@An12", txtAn12.Text)
            Cmd.Parameters.AddWithValue("@An13", txtAn13.Text)
            Cmd.Parameters.AddWithValue("@LimEsc", txtLimEsc.Text)
            Cmd.Parameters.AddWithValue("@LimRes", txtLimRes.Text)
            Cmd.Parameters.AddWithValue("@Along", txtAlong.Text)
            Cmd.Parameters.AddWithValue("@Estric", txtEstric.Text)
            Cmd.Parameters.AddWithValue("@Dureza", txtDureza.Text)
            Cmd.Parameters.AddWithValue("@TratTermico", txtTratTermico.Text)
            Cmd.Parameters.AddWithValue("@MatPartida", txtMatPartida.Text)
            Cmd.Parameters.AddWithValue("@CharpyTipo", txtCharpyTipo.Text)
            Cmd.Parameters.AddWithValue("@Temperatura", txtTemperatura.Text)
            Cmd.Parameters.AddWithValue("@CProvaA", txtCProvaA.Text)
            Cmd.Parameters.AddWithValue("@CProvaB", txtCProvaB.Text)
            Cmd.Parameters.AddWithValue("@CProvaC", txtCProvaC.Text)
            Cmd.Parameters.AddWithValue("@Media", txtMedia.Text)
            Cmd.Parameters.AddWithValue("@Dimensao", txtDimensao.Text)
            ' CommandText is assigned last; the parameters bound above fill whichever of the two
            ' statements was built.
            Cmd.CommandText = SQL

            Try
                ' The commit happens only after the statement succeeds, and the connection is
                ' closed before the form closes.
                Cmd.ExecuteNonQuery()
                Cmd.Transaction.Commit()
                ' Retorno_PoPup is set to 1 only after a committed save. On failure it is left as
                ' it was, and the form stays open with the user's input.
                Cn.Close()
                ' reapresenta o registro
                frmProdutos.Retorno_PoPup = 1
                Me.Close()
            Catch ex As Exception
                ' A failed statement is rolled back, the connection is closed and the driver's
                ' message is shown. Pressing save again opens a new connection.
                Cmd.Transaction.Rollback()
                Cn.Close()
                MsgBox("Falha na gravação!" & vbNewLine & ex.Message)
            End Try
        Catch ex As Exception
            MsgBox("Falha na conexão com o banco de dados!" & vbNewLine & ex.Message)
        End Try

    End Sub

    Private Sub txtFornecedor_AntesDeBuscarID(ByRef Cancel As Boolean) Handles txtFornecedor.AntesDeBuscarID
        ' Before a lookup the typed ID is passed through SoNumeros; if nothing but spaces remains,
        ' it becomes "0".
        txtFornecedor.ID() = SoNumeros(txtFornecedor.ID)
        If Trim(txtFornecedor.ID) = "" Then
            txtFornecedor.ID() = "0"
        End If
    End Sub

    Private Sub txtFornecedor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFornecedor.Load

    End Sub
End Class
