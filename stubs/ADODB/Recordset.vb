' Stand-in for ADO's Recordset (the COM class ADODB.Recordset), which does not exist here.
' CreateObject("ADODB.Recordset") finds this class instead. Only what WayPreview and
' frmWayPreview call is here: fields appended and opened without a connection, rows added,
' a filter, and reading forward. The rows live in a System.Data.DataTable.

''' <summary>In-memory recordset: Fields.Append, Open, AddNew, Update, Filter, EOF, MoveNext.</summary>
Public Class Recordset
    Friend ReadOnly Tabela As New DataTable
    Private Linhas() As DataRow = {}
    Private Posicao As Integer
    Private Filtro As Object = ""

    Public CursorLocation As Integer
    Public CursorType As Integer
    Public LockType As Integer
    Public ReadOnly Fields As New Fields(Me)

    Public Sub Open()
        Aplica()
    End Sub

    ''' <summary>Adds an empty row and makes it the current one.</summary>
    Public Sub AddNew()
        Dim Linha As DataRow = Tabela.NewRow()
        Tabela.Rows.Add(Linha)
        Aplica()
        Posicao = Array.IndexOf(Linhas, Linha)
        If Posicao < 0 Then
            Linhas = {Linha}
            Posicao = 0
        End If
    End Sub

    Public Sub Update()
        Tabela.AcceptChanges()
    End Sub

    ''' <summary>A criteria text such as "Pagina = 2" keeps only the rows it matches; "" or 0 keeps all.
    ''' Setting it moves to the first of them.</summary>
    Public Property Filter() As Object
        Get
            Return Filtro
        End Get
        Set(ByVal Valor As Object)
            Filtro = Valor
            Aplica()
        End Set
    End Property

    Public ReadOnly Property EOF() As Boolean
        Get
            Return Posicao >= Linhas.Length
        End Get
    End Property

    Public Sub MoveNext()
        Posicao = Posicao + 1
    End Sub

    Friend ReadOnly Property Atual() As DataRow
        Get
            If EOF Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
            Return Linhas(Posicao)
        End Get
    End Property

    Private Sub Aplica()
        If Filtro Is Nothing OrElse TypeOf Filtro Is Integer OrElse CStr(Filtro).Trim = "" Then
            Linhas = Tabela.Select()
        Else
            Linhas = Tabela.Select(CStr(Filtro))
        End If
        Posicao = 0
    End Sub
End Class

''' <summary>The recordset's columns; Fields("Name") is the named field of the current row.</summary>
<System.Reflection.DefaultMember("Item")>
Public Class Fields
    Private ReadOnly Dono As Recordset

    Friend Sub New(ByVal Recordset As Recordset)
        Dono = Recordset
    End Sub

    ''' <summary>ADO type codes: 200 adVarChar (DefinedSize is its length), 3 adInteger, 6 adCurrency, 4 adSingle.</summary>
    Public Sub Append(ByVal Name As String, ByVal Type As Integer, Optional ByVal DefinedSize As Integer = 0)
        Dim Coluna As DataColumn
        Select Case Type
            Case 3
                Coluna = New DataColumn(Name, GetType(Integer))
            Case 6
                Coluna = New DataColumn(Name, GetType(Decimal))
            Case 4
                Coluna = New DataColumn(Name, GetType(Single))
            Case Else
                Coluna = New DataColumn(Name, GetType(String))
                If DefinedSize > 0 Then Coluna.MaxLength = DefinedSize
        End Select
        Dono.Tabela.Columns.Add(Coluna)
    End Sub

    Default Public ReadOnly Property Item(ByVal Name As String) As Field
        Get
            Return New Field(Dono, Name)
        End Get
    End Property
End Class

''' <summary>One field of the current row.</summary>
Public Class Field
    Private ReadOnly Dono As Recordset
    Private ReadOnly Nome As String

    Friend Sub New(ByVal Recordset As Recordset, ByVal Name As String)
        Dono = Recordset
        Nome = Name
    End Sub

    Public Property Value() As Object
        Get
            Return Dono.Atual(Nome)
        End Get
        Set(ByVal Valor As Object)
            ' Nothing reaches ADO as an empty string.
            If Valor Is Nothing Then Valor = IIf(Dono.Tabela.Columns(Nome).DataType Is GetType(String), "", DBNull.Value)
            Dono.Atual(Nome) = Valor
        End Set
    End Property
End Class
