Option Explicit On 
Imports System
Imports System.Math
Imports Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports FirebirdSql.Data.FirebirdClient
Imports System.Data.OleDb
''' <summary>
''' Lookup control made of a code box, a name box and a browse button. Enter in the code box runs an
''' ID query and Enter in the name box runs a name query. A single row fills the boxes, and several
''' rows open the browse dialog, whose choice is then searched again by ID.
''' </summary>
Public Class GaltaDex
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Written into txtId whenever the code box is blank at the start of an ID search, so an empty
    ''' Enter searches this value.
    ''' </summary>
    Private Ws_ValorDefault As String = ""
    ''' <summary>
    ''' When True, txtId keeps only digits, Enter and Backspace; every other key is swallowed.
    ''' </summary>
    Private Ws_SoNumeros As Boolean = True
    Private Ws_ApresentarBrowse As Boolean = True
    Private Ws_ApresentarID As Boolean = True
    ''' <summary>
    ''' Only #ID (in three casings) and #(Control.Kind) markers are rewritten before the query runs;
    ''' all other text reaches the database as written.
    ''' </summary>
    Private Ws_SQLBuscarID As String = "Select Codigo, Nome, Telefone from <TABELA> where Codigo = #ID"
    ''' <summary>
    ''' #DESCRICAO is replaced by the typed text with its quotes doubled. The trailing % in this
    ''' default turns the search into a prefix match, so "JO" becomes like 'JO%'.
    ''' </summary>
    Private Ws_SQLBuscarDescricao As String = "Select Codigo, Nome, Telefone from <TABELA> where Nome like '#DESCRICAO%'"
    ''' <summary>
    ''' Handed to the browse dialog through Coluna_ID before it opens.
    ''' </summary>
    Private Ws_ColId As Integer = 0
    Private Ws_ColDescricao As Integer = 1
    ''' <summary>
    ''' Passed unchanged to whichever connection class Ws_TipoConexao selects, and to the browse
    ''' form.
    ''' </summary>
    Private Ws_StringConexao As String = "Provider=SQLOLEDB;networ library=DBMSSOCN;data source=127.0.0.1,1433;initial catalog=<BANCO>;UID=SA;PWD=;"
    ''' <summary>
    ''' Column names read from the first returned row to fill txtId and txtNome.
    ''' </summary>
    Private Ws_NomeID As String = "Codigo"
    Private Ws_NomeDescricao As String = "Nome"
    ''' <summary>
    ''' Set by each search path. KeyPress reads it after Enter to choose between reselecting the
    ''' text and tabbing onward.
    ''' </summary>
    Private Ws_Valido As Boolean
    Private Ws_RecordCount As Long
    ''' <summary>
    ''' A zero width or height leaves the browse form at its own size.
    ''' </summary>
    Private Ws_LarguraBrowse As Single = 0
    Private Ws_AlturaBrowse As Single = 0
    Private Ws_LarguraID As Single = 64
    ''' <summary>
    ''' Blocks typing in both boxes and the browse button. The ID, Descricao and Text properties
    ''' still write the boxes.
    ''' </summary>
    Private Ws_ReadOnly As Boolean = False
    Public Ws_TipoConexao As TipoBancoDados = TipoBancoDados.SQLServer
    ''' <summary>
    ''' Shared by both Antes events. It is reset to False before each raise so a cancel from an
    ''' earlier search does not carry over.
    ''' </summary>
    Dim Cancel As Boolean

    Public Event GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' Cancel is ByRef, so a handler that sets it to True stops the search before any query runs.
    ''' </summary>
    Public Event AntesDeBuscarID(ByRef Cancel As Boolean)
    Public Event AntesDeBuscarDescricao(ByRef Cancel As Boolean)
    ''' <summary>
    ''' Raised only when exactly one row was loaded, after the boxes are filled, so handlers can
    ''' read Fields right away.
    ''' </summary>
    Public Event AposLeitura()

    ''' <summary>
    ''' Each search clears this and fills the table "Registros". Fields and Valido read Tables(0),
    ''' so a search must have run before either is used.
    ''' </summary>
    Public Ds As New DataSet
    Private CnSQL As SqlConnection
    Private CnIB As FbConnection
    Private CnOLEDB As OleDbConnection
    Private DaSQL As SqlDataAdapter
    Private DaIB As FbDataAdapter
    Private DaOLEDB As OleDbDataAdapter
    ''' <summary>
    ''' Holds the last query built. Carrega_Browse passes it to the browse form and the error
    ''' messages show it.
    ''' </summary>
    Private SQL As String
    ''' <summary>
    ''' Makes GotFocus fire once per entry into the control, even when focus moves between the two
    ''' inner boxes.
    ''' </summary>
    Private TemFoco As Boolean

    ''' <summary>
    ''' Applied one keystroke at a time in KeyPress, so pasted text and text set in code keep their
    ''' case.
    ''' </summary>
    Private Ws_IdCharCasing As CharCase = CharCase.Upper
    Private Ws_TxtCharCasing As CharCase = CharCase.Upper

    ''' <summary>
    ''' Chooses which of the three connection and adapter pairs each search builds.
    ''' </summary>
    Public Enum TipoBancoDados
        SQLServer
        FireBird
        OLEDB
    End Enum

    Public Enum CharCase
        Normal
        Upper
        Lower
    End Enum

#Region "Propriedades"

    Public Property Way_IdCharCasing() As CharCase
        Get
            Return Ws_IdCharCasing
        End Get
        Set(ByVal Value As CharCase)
            Ws_IdCharCasing = Value
        End Set
    End Property

    Public Property Way_TxtCharCasing() As CharCase
        Get
            Return Ws_TxtCharCasing
        End Get
        Set(ByVal Value As CharCase)
            Ws_TxtCharCasing = Value
        End Set
    End Property

    Public Property TipoConexao() As TipoBancoDados
        Get
            Return Ws_TipoConexao
        End Get
        Set(ByVal Value As TipoBancoDados)
            Ws_TipoConexao = Value
        End Set
    End Property

    Public Property Way_LarguraID() As Single
        Get
            Return Ws_LarguraID
        End Get
        Set(ByVal Value As Single)
            Ws_LarguraID = Value
            ' Layout is redone at once so the new width takes effect without a resize.
            AjustaVisual()
        End Set
    End Property

    Public Property Way_ReadOnly() As Boolean
        Get
            Return Ws_ReadOnly
        End Get
        Set(ByVal Value As Boolean)
            Ws_ReadOnly = Value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes the box directly. Setting it runs no search; call Refresh to look the value
    ''' up.
    ''' </summary>
    Public Property ID() As String
        Get
            Return txtId.Text
        End Get
        Set(ByVal Value As String)
            txtId.Text = Value
        End Set
    End Property

    Public Property Descricao() As String
        Get
            Return txtNome.Text
        End Get
        Set(ByVal Value As String)
            txtNome.Text = Value
        End Set
    End Property

    Public Overrides Property Text() As String
        Get
            Return txtNome.Text
        End Get
        Set(ByVal Value As String)
            txtNome.Text = Value
        End Set
    End Property

    ' Shadows: Mono's own repaints call Control.Refresh (on Enabled changes, for one), and those
    ' must not run the lookup; the forms' calls to Refresh still do.
    Public Shadows Sub Refresh()
        ' Each search starts uncancelled; only this raise's handlers may cancel it.
        Cancel = False
        RaiseEvent AntesDeBuscarID(Cancel)
        If Cancel = True Then Exit Sub
        ' False keeps a missing code from showing "not found", while the messages for too many
        ' rows and for failures still appear.
        Buscar_ID(False)
    End Sub

    ''' <summary>
    ''' Returns the named column of the first row as text, or "" when the name is blank or the table
    ''' has no rows. For example, after a search that returned one row, Fields("Telefone") gives
    ''' that row's phone with the default templates. A column name the table lacks makes the row
    ''' indexer throw.
    ''' </summary>
    Public Function Fields(ByVal Campo As String) As String
        Dim Retorno As String = ""
        If Trim(Campo) = "" Then
            Retorno = ""
        ElseIf Ds.Tables(0).Rows.Count > 0 Then
            Retorno = Ds.Tables(0).Rows(0).Item(Campo).ToString
        End If
        Return Retorno
    End Function

    ''' <summary>
    ''' Declared without a type, so it returns Object. It reports True whenever the table holds any
    ''' row, and otherwise the flag left by the last search. The getter also writes that True back
    ''' into Ws_Valido.
    ''' </summary>
    Public ReadOnly Property Valido()
        Get
            If Ds.Tables(0).Rows.Count > 0 Then Ws_Valido = True
            Return Me.Ws_Valido
        End Get
    End Property

    Public Property Way_AlturaBrowse() As Single
        Get
            Return Ws_AlturaBrowse
        End Get
        Set(ByVal Value As Single)
            Ws_AlturaBrowse = Value
        End Set
    End Property

    Public Property Way_LarguraBrowse() As Single
        Get
            Return Ws_LarguraBrowse
        End Get
        Set(ByVal Value As Single)
            Ws_LarguraBrowse = Value
        End Set
    End Property

    Public Property Way_NomeID() As String
        Get
            Return Ws_NomeID
        End Get
        Set(ByVal Value As String)
            Ws_NomeID = Value
        End Set
    End Property

    Public Property Way_NomeDescricao() As String
        Get
            Return Ws_NomeDescricao
        End Get
        Set(ByVal Value As String)
            Ws_NomeDescricao = Value
        End Set
    End Property

    Public Property Way_StringConexao() As String
        Get
            Return Ws_StringConexao
        End Get
        Set(ByVal Value As String)
            Ws_StringConexao = Value
        End Set
    End Property

    Public Property Way_ColId() As Integer
        Get
            Return Ws_ColId
        End Get
        Set(ByVal Value As Integer)
            Ws_ColId = Value
        End Set
    End Property

    Public Property Way_ColDescricao() As Integer
        Get
            Return Ws_ColDescricao
        End Get
        Set(ByVal Value As Integer)
            Ws_ColDescricao = Value
        End Set
    End Property

    Public Property Way_SQLBuscarID() As String
        Get
            Return Ws_SQLBuscarID
        End Get
        Set(ByVal Value As String)
            Ws_SQLBuscarID = Value
        End Set
    End Property

    Public Property Way_SQLBuscarDescricao() As String
        Get
            Return Ws_SQLBuscarDescricao
        End Get
        Set(ByVal Value As String)
            Ws_SQLBuscarDescricao = Value
        End Set
    End Property

    Public Property Way_ValorDefault() As String
        Get
            Return Ws_ValorDefault
        End Get
        Set(ByVal Value As String)
            Ws_ValorDefault = Value
        End Set
    End Property

    Public Property Way_SoNumeros() As Boolean
        Get
            Return Ws_SoNumeros
        End Get
        Set(ByVal Value As Boolean)
            Ws_SoNumeros = Value
        End Set
    End Property

    Public Property Way_ApresentarBrowse() As Boolean
        Get
            Return Ws_ApresentarBrowse
        End Get
        Set(ByVal Value As Boolean)
            Ws_ApresentarBrowse = Value
            AjustaVisual()
        End Set
    End Property

    Public Property Way_ApresentarID() As Boolean
        Get
            Return Ws_ApresentarID
        End Get
        Set(ByVal Value As Boolean)
            Ws_ApresentarID = Value
            AjustaVisual()
        End Set
    End Property

#End Region

    Private Sub Painel_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Painel.Resize
        ' Keeps the inner controls fitted to the panel's new size.
        AjustaVisual()
    End Sub

    ''' <summary>
    ''' Lays the controls out left to right: txtId at its own Left, txtNome after it, and the button
    ''' at the end. Example with a 300-wide panel, a 20-wide button and a 64-wide ID at Left 0:
    ''' txtNome is 300-20-64=216 wide at Left 64, and the button sits at 280.
    ''' </summary>
    Private Sub AjustaVisual()
        txtId.Height = Painel.Height
        txtNome.Height = Painel.Height
        cmdBrowse.Height = Painel.Height

        txtId.Visible = Ws_ApresentarID
        txtId.Width = Ws_LarguraID
        cmdBrowse.Visible = Ws_ApresentarBrowse

        ' Starts from the full panel width and then subtracts each visible neighbour.
        txtNome.Width = Painel.Width
        If Ws_ApresentarBrowse Then
            txtNome.Width = txtNome.Width - cmdBrowse.Width
        End If
        If Ws_ApresentarID Then
            txtNome.Width = txtNome.Width - txtId.Width
            txtNome.Left = txtId.Left + txtId.Width
        Else
            txtNome.Left = 0
        End If
        cmdBrowse.Left = txtNome.Left + txtNome.Width
    End Sub

    Private Sub Painel_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Painel.Paint
        ' Copies the panel's colour to both boxes on every paint, so changing the panel's
        ' BackColor recolours them too.
        txtNome.BackColor = Painel.BackColor
        txtId.BackColor = Painel.BackColor
    End Sub

#Region "id"

    Private Sub txtId_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtId.GotFocus
        ' Only the first inner box to get focus raises the event. Leave or LostFocus clears the
        ' flag for the next entry.
        If TemFoco = True Then Exit Sub
        RaiseEvent GotFocus(sender, e)
        TemFoco = True
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order: read-only, then the digit filter, then Enter, then casing.
    ''' </summary>
    Private Sub txtId_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtId.KeyPress
        If Way_ReadOnly = True Then
            e.Handled = True
            Exit Sub
        End If

        If Ws_SoNumeros = True Then
            ' Keys.Enter (13) and Keys.Back (8) equal the ASCII codes of carriage return and
            ' backspace, so comparing them with Asc lets both keys through the digit filter.
            If Not IsNumeric(e.KeyChar) And Not Asc(e.KeyChar) = Keys.Enter And Not Asc(e.KeyChar) = Keys.Back Then
                e.Handled = True
                Exit Sub
            End If
        End If

        If Asc(e.KeyChar) = Keys.Enter Then
            e.Handled = True
            ' The default is filled in before the event, so handlers see the value that will
            ' actually be searched.
            If Trim(txtId.Text) = "" Then txtId.Text = Ws_ValorDefault
            Cancel = False
            RaiseEvent AntesDeBuscarID(Cancel)
            If Cancel = True Then Exit Sub
            ' True here means a code with no match shows "Não encontrado!".
            Buscar_ID(True)
            If Ws_Valido = False Then
                ' Selecting the whole code means the next keystrokes replace it.
                txtId.Select(0, Len(txtId.Text))
            Else
                ' Two Tab keystrokes are queued, so focus moves two stops on in tab order.
                SendKeys.Send("{Tab}")
                SendKeys.Send("{Tab}")
            End If

        End If

        ' The keystroke itself is recased before it reaches the box. Enter is already Handled and
        ' is unchanged by casing.
        Select Case Ws_IdCharCasing
            Case CharCase.Lower
                e.KeyChar = LCase(e.KeyChar)
            Case CharCase.Upper
                e.KeyChar = UCase(e.KeyChar)
        End Select

    End Sub

    ''' <summary>
    ''' Chooses the outcome by row count, in this order: 0 rows, more than 32767, exactly 1, more
    ''' than 1000 (ask first), and otherwise browse. For example, 1500 rows prompts and opens browse
    ''' on Yes, while 40000 rows is refused before the 1000-row prompt is reached.
    ''' </summary>
    Private Sub Buscar_ID(ByVal EnviaMensagem As Boolean)

        ' Repeated here because Refresh and the browse path call in without going through
        ' KeyPress.
        If Trim(txtId.Text) = "" Then txtId.Text = Ws_ValorDefault

        ' A failed query was already reported, and leaves no valid record.
        If Not Ler_Id(txtId.Text) Then
            Ws_Valido = False
            Exit Sub
        End If

        If Ds.Tables(0).Rows.Count = 0 Then
            If EnviaMensagem = True Then MsgBox("Não encontrado!", MsgBoxStyle.OkOnly)
            Ws_Valido = False
        ElseIf Ds.Tables(0).Rows.Count > Short.MaxValue Then
            MsgBox("A consulta retornou mais que " & Short.MaxValue & " registros!" & vbCrLf & _
                   "Tente novamente com outro conteúdo.", MsgBoxStyle.OkOnly)
            Ws_Valido = False
        ElseIf Ds.Tables(0).Rows.Count = 1 Then
            ' Only the name box is filled; the code box keeps what was typed.
            txtNome.Text = Ds.Tables(0).Rows(0).Item(Ws_NomeDescricao).ToString
            RaiseEvent AposLeitura()
            Ws_Valido = True
        ElseIf Ds.Tables(0).Rows.Count > 1000 Then
            If MsgBox("A consulta retornou " & Ds.Tables(0).Rows.Count & " registros." & vbCrLf & _
               "Deseja apresentar os dados mesmo assim?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' Ws_Valido is left to Carrega_Browse, which sets it through the second search or
                ' on cancel.
                Carrega_Browse()
            Else
                Ws_Valido = False
            End If
        Else
            Carrega_Browse()
        End If

    End Sub

    ''' <summary>
    ''' Returns True only when the query ran. A connection or query failure shows a message and
    ''' returns the function's default, False.
    ''' </summary>
    Private Function Ler_Id(ByVal Id As String) As Boolean

        Try
            If Ws_TipoConexao = TipoBancoDados.SQLServer Then
                CnSQL = New SqlConnection(Ws_StringConexao)
            ElseIf Ws_TipoConexao = TipoBancoDados.FireBird Then
                CnIB = New FbConnection(Ws_StringConexao)
            ElseIf Ws_TipoConexao = TipoBancoDados.OLEDB Then
                CnOLEDB = New OleDbConnection(Ws_StringConexao)
            End If
        Catch ex As Exception
            MsgBox("Falha na conexão com o banco de dados!" & vbCrLf & _
                   SQL & vbCrLf & _
                   ex.Message)
            ' Leaving here returns False, since Ler_Id was never assigned.
            Exit Function
        End Try

        Try
            ' The code goes to the query as the parameter @ID, never as SQL text.
            SQL = Replace(Ws_SQLBuscarID, "#ID", "@ID")
            ' Only these three casings are recognised; a marker written as #iD reaches the
            ' database unchanged.
            SQL = Replace(SQL, "#Id", "@ID")
            SQL = Replace(SQL, "#id", "@ID")

            ' Control markers are expanded after the #ID swap, and their values go into the text
            ' with quotes doubled.
            BuscaControles()

            If Ws_TipoConexao = TipoBancoDados.SQLServer Then
                DaSQL = New SqlDataAdapter(SQL, CnSQL)
                DaSQL.SelectCommand.Parameters.AddWithValue("@ID", Id)
                ' Clear empties the rows but keeps the tables, so Fill reuses "Registros" and
                ' Tables(0) stays the same table across searches. Fill opens the closed connection
                ' itself.
                Ds.Clear()
                DaSQL.Fill(Ds, "Registros")
                CnSQL.Close()
            ElseIf Ws_TipoConexao = TipoBancoDados.FireBird Then
                DaIB = New FbDataAdapter(SQL, CnIB)
                DaIB.SelectCommand.Parameters.AddWithValue("@ID", Id)
                Ds.Clear()
                DaIB.Fill(Ds, "Registros")
                CnIB.Close()
            ElseIf Ws_TipoConexao = TipoBancoDados.OLEDB Then
                ' OLE DB takes its parameters by position, marked "?".
                DaOLEDB = New OleDbDataAdapter(Replace(SQL, "@ID", "?"), CnOLEDB)
                ' The name is ignored here; each ? binds to a parameter by its order.
                DaOLEDB.SelectCommand.Parameters.AddWithValue("@ID", Id)
                Ds.Clear()
                DaOLEDB.Fill(Ds, "Registros")
                CnOLEDB.Close()
            End If
            ' Reached only when Fill did not throw.
            Ler_Id = True

        Catch ex As Exception
            MsgBox("Falha na consulta!" & vbCrLf & _
                   SQL & vbCrLf & _
                   ex.Message)
        End Try

    End Function

#End Region

#Region "Text"

    Private Sub txtNome_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNome.GotFocus
        ' Shares TemFoco with txtId, so moving between the boxes raises no second GotFocus.
        If TemFoco = True Then Exit Sub
        RaiseEvent GotFocus(sender, e)
        TemFoco = True
    End Sub

    ''' <summary>
    ''' Same order as the code box, but with no digit filter.
    ''' </summary>
    Private Sub txtNome_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNome.KeyPress
        If Way_ReadOnly = True Then
            e.Handled = True
            Exit Sub
        End If

        If Asc(e.KeyChar) = Keys.Enter Then
            e.Handled = True
            Cancel = False
            RaiseEvent AntesDeBuscarDescricao(Cancel)
            If Cancel = True Then Exit Sub
            ' The whole content of the name box becomes the search text.
            Buscar_Descricao(txtNome.Text, True)
            If Ws_Valido = False Then
                txtNome.Select(0, Len(txtNome.Text))
            Else
                ' Only one Tab is sent here, against two from the code box.
                SendKeys.Send("{Tab}")
            End If
        End If

        Select Case Ws_TxtCharCasing
            Case CharCase.Lower
                e.KeyChar = LCase(e.KeyChar)
            Case CharCase.Upper
                e.KeyChar = UCase(e.KeyChar)
        End Select

    End Sub

    ''' <summary>
    ''' Rewrites each #(Name.Kind) marker in SQL with the Text or Tag of the same-named control in
    ''' the parent form's Controls collection, with quotes doubled. For example, #(txtCidade.Text)
    ''' with the box holding it's becomes it''s. Kind is matched without regard to case, and any
    ''' other kind gives "". The loop runs until no "#(" is left.
    ''' </summary>
    Private Sub BuscaControles()
        Dim j, k, l As Integer
        Dim Variavel As String
        Dim Tipo As String
        Do While InStr(SQL, "#(") > 0
            k = InStr(SQL, "#(")
            Variavel = ""
            Tipo = ""
            ' Name collects the characters after "#(" up to the first "."; Kind collects those
            ' after the "." up to ")".
            For j = (k + 2) To Len(SQL)
                If Not Mid(SQL, j, 1) = "." Then
                    Variavel = Variavel & Mid(SQL, j, 1)
                Else
                    For l = (j + 1) To Len(SQL)
                        If Mid(SQL, l, 1) = ")" Then Exit For
                        Tipo = Tipo & Mid(SQL, l, 1)
                    Next
                    Exit For
                End If
            Next
            Dim Conteudo As String = ""
            If Variavel <> "" Then
                Select Case UCase(Tipo)
                    Case "TEXT"
                        ' Looks only among the parent form's Controls collection. A name not found
                        ' there yields Nothing, and reading Text then throws, which the caller's
                        ' Catch reports.
                        Conteudo = Me.ParentForm.Controls(Variavel).Text
                    Case "TAG"
                        ' Tag is an Object and is turned into a String by implicit conversion.
                        Conteudo = Me.ParentForm.Controls(Variavel).Tag
                End Select
            End If
            ' The marker is rebuilt from its parsed parts so Replace removes every copy of exactly
            ' that marker.
            Variavel = "#(" & Variavel & "." & Tipo & ")"
            Conteudo = Replace(Conteudo, "'", "''")
            SQL = Replace(SQL, Variavel, Conteudo)
        Loop

    End Sub

    ''' <summary>
    ''' Unlike the ID search, the text is spliced into the SQL rather than sent as a parameter.
    ''' </summary>
    Private Sub Buscar_Descricao(ByVal Texto As String, ByVal EnviarMensagem As Boolean)

        Try
            If Ws_TipoConexao = TipoBancoDados.SQLServer Then
                CnSQL = New SqlConnection(Ws_StringConexao)
            ElseIf Ws_TipoConexao = TipoBancoDados.FireBird Then
                CnIB = New FbConnection(Ws_StringConexao)
            ElseIf Ws_TipoConexao = TipoBancoDados.OLEDB Then
                CnOLEDB = New OleDbConnection(Ws_StringConexao)
            End If
        Catch ex As Exception
            MsgBox("Falha na conexão com o banco de dados!" & vbCrLf & _
                   SQL & vbCrLf & _
                   ex.Message)
            Exit Sub
        End Try

        Try
            ' Doubling quotes keeps the text inside its string literal, so it's becomes 'it''s%'
            ' with the default template.
            Texto = Replace(Texto, "'", "''")
            SQL = Replace(Ws_SQLBuscarDescricao, "#DESCRICAO", Texto)
            SQL = Replace(SQL, "#Descricao", Texto)
            SQL = Replace(SQL, "#descricao", Texto)

            BuscaControles()

            If Ws_TipoConexao = TipoBancoDados.SQLServer Then
                DaSQL = New SqlDataAdapter(SQL, CnSQL)
                Ds.Clear()
                DaSQL.Fill(Ds, "Registros")
                CnSQL.Close()
            ElseIf Ws_TipoConexao = TipoBancoDados.FireBird Then
                DaIB = New FbDataAdapter(SQL, CnIB)
                Ds.Clear()
                DaIB.Fill(Ds, "Registros")
                CnIB.Close()
            ElseIf Ws_TipoConexao = TipoBancoDados.OLEDB Then
                DaOLEDB = New OleDbDataAdapter(SQL, CnOLEDB)
                Ds.Clear()
                DaOLEDB.Fill(Ds, "Registros")
                CnOLEDB.Close()
            End If

            ' Same row-count cascade as Buscar_ID, except that a single row fills both boxes.
            If Ds.Tables(0).Rows.Count = 0 Then
                If EnviarMensagem = True Then MsgBox("Não encontrado!", MsgBoxStyle.OkOnly)
                Ws_Valido = False
            ElseIf Ds.Tables(0).Rows.Count > Short.MaxValue Then
                MsgBox("A consulta retornou mais que " & Short.MaxValue & " registros!" & vbCrLf & _
                       "Tente novamente com outro conteúdo.", MsgBoxStyle.OkOnly)
                Ws_Valido = False
            ElseIf Ds.Tables(0).Rows.Count = 1 Then
                ' Filling the code box lets a later Refresh find the same row by ID.
                txtId.Text = Ds.Tables(0).Rows(0).Item(Ws_NomeID).ToString
                txtNome.Text = Ds.Tables(0).Rows(0).Item(Ws_NomeDescricao).ToString
                RaiseEvent AposLeitura()
                Ws_Valido = True
            ElseIf Ds.Tables(0).Rows.Count > 1000 Then
                If MsgBox("A consulta retornou " & Ds.Tables(0).Rows.Count & " registros." & vbCrLf & _
                   "Deseja apresentar os dados mesmo assim?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Carrega_Browse()
                Else
                    Ws_Valido = False
                End If
            Else
                Carrega_Browse()
            End If
            BuscaControles()
            If Ws_TipoConexao = TipoBancoDados.SQLServer Then
                CnSQL.Close()
            ElseIf Ws_TipoConexao = TipoBancoDados.FireBird Then
                CnIB.Close()
            ElseIf Ws_TipoConexao = TipoBancoDados.OLEDB Then
                CnOLEDB.Close()
            End If


        Catch ex As Exception
            MsgBox("Falha na busca!" & vbCrLf & _
                   ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Passes the connection, database type, current SQL and typed code to the browse form and
    ''' shows it modally. Afterwards a non-empty Id_Browse is taken as the chosen code.
    ''' </summary>
    Private Sub Carrega_Browse()
        frmBrowse.strConexao = Ws_StringConexao
        frmBrowse.Ws_TipoConexao = Ws_TipoConexao
        frmBrowse.SQL = Me.SQL
        frmBrowse.ID = txtId.Text
        If Not Me.Ws_AlturaBrowse = 0 Then frmBrowse.Height = Ws_AlturaBrowse
        If Not Me.Ws_LarguraBrowse = 0 Then frmBrowse.Width = Ws_LarguraBrowse
        ' Cleared first so a value left by an earlier dialog is not read as a new choice.
        Id_Browse = ""
        Coluna_ID = Ws_ColId
        frmBrowse.ShowDialog()

        If Not Id_Browse = "" Then
            txtId.Text = Id_Browse
            ' The chosen code is looked up silently, which fills the boxes and sets Ws_Valido from
            ' that single row.
            Buscar_ID(False)
            frmBrowse = Nothing
        Else
            ' Closed without a choice: no record was picked.
            Ws_Valido = False
            frmBrowse = Nothing
        End If
    End Sub

    Private Sub cmdBrowse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        If Way_ReadOnly = True Then Exit Sub
        ' With the default template, empty text becomes like '%', which matches every row. False
        ' suppresses the "not found" message.
        Buscar_Descricao("", False)
    End Sub

#End Region

    Private Sub GaltaDex_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        ' Clearing the flag lets the next entry into either box raise GotFocus again.
        TemFoco = False
    End Sub

    Private Sub GaltaDex_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        TemFoco = False
    End Sub

    Private Sub txtId_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtId.TextChanged

    End Sub

    Private Sub txtNome_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNome.TextChanged

    End Sub
End Class
