Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' Runs each test's steps on one UI thread, as the program runs (its default form instances belong
''' to the thread that makes them), and answers the message boxes and dialogs it opens meanwhile.
''' </summary>
Public Module Ui
    Private ReadOnly Fila As New BlockingCollection(Of Action)
    Private Hilo As Thread
    Private Relogio As System.Windows.Forms.Timer
    ' Text of every message box answered, oldest first.
    Public ReadOnly Mensagens As New List(Of String)
    ' Answers for the next message boxes; when empty, Yes where the box asks, else OK.
    Public ReadOnly Respostas As New Queue(Of MsgBoxResult)
    ' What to do with the next modal form of each type, once it is shown.
    Private ReadOnly AoAbrir As New Dictionary(Of String, Action(Of Form))

    ''' <summary>Clicks a button of the form by its name, also one the form keeps Private.</summary>
    Public Sub Clica(ByVal Forma As Control, ByVal Nome As String)
        CType(Forma.Controls.Find(Nome, True)(0), Button).PerformClick()
    End Sub

    Public Sub QuandoAbrir(ByVal NomeForm As String, ByVal Acao As Action(Of Form))
        AoAbrir(NomeForm) = Acao
    End Sub

    Public Sub Run(ByVal Passo As Action)
        Dim Erro As ExceptionDispatchInfo = Nothing
        Dim Fim As New ManualResetEventSlim
        If Hilo Is Nothing Then
            Hilo = New Thread(AddressOf Laco)
            Hilo.SetApartmentState(ApartmentState.STA)
            Hilo.IsBackground = True
            Hilo.Start()
        End If
        Fila.Add(Sub()
                     Mensagens.Clear()
                     Relogio.Stop()
                     Relogio.Start()
                     Try
                         Passo()
                         Application.DoEvents()
                     Catch ex As Exception
                         Erro = ExceptionDispatchInfo.Capture(ex)
                     Finally
                         AoAbrir.Clear()
                         Respostas.Clear()
                     End Try
                     Fim.Set()
                 End Sub)
        If Not Fim.Wait(180000) Then Throw New TimeoutException("UI step did not end")
        If Erro IsNot Nothing Then Erro.Throw()
    End Sub

    Private Sub Laco()
        Relogio = New System.Windows.Forms.Timer
        Relogio.Interval = 150
        AddHandler Relogio.Tick, AddressOf Vigia
        Relogio.Start()
        For Each Passo As Action In Fila.GetConsumingEnumerable()
            Passo()
        Next
    End Sub

    Private Sub Vigia(ByVal sender As Object, ByVal e As EventArgs)
        Dim Abertos As New List(Of Form)
        For Each F As Form In Application.OpenForms
            Abertos.Add(F)
        Next
        For Each F As Form In Abertos
            If Not F.Visible Then Continue For
            If F.GetType.Name = "MessageBoxForm" Then
                Dim Campos As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
                Mensagens.Add(CStr(F.GetType.GetField("msgbox_text", Campos).GetValue(F)))
                Dim Botoes As MessageBoxButtons = CType(F.GetType.GetField("msgbox_buttons", Campos).GetValue(F), MessageBoxButtons)
                Dim Resposta As MsgBoxResult = MsgBoxResult.Ok
                If Respostas.Count > 0 Then
                    Resposta = Respostas.Dequeue()
                ElseIf Botoes = MessageBoxButtons.YesNo Or Botoes = MessageBoxButtons.YesNoCancel Then
                    Resposta = MsgBoxResult.Yes
                End If
                F.DialogResult = CType(Resposta, DialogResult)
            ElseIf F.Modal AndAlso AoAbrir.ContainsKey(F.GetType.Name) Then
                Dim Acao As Action(Of Form) = AoAbrir(F.GetType.Name)
                AoAbrir.Remove(F.GetType.Name)
                ' Posted, so that the messages the action raises find this timer free to answer them.
                F.BeginInvoke(Acao, F)
            End If
        Next
    End Sub
End Module

''' <summary>The program's default form instances (frmMenu, frmClientes, …) on the UI thread.</summary>
Friend Module Programa
    Friend ReadOnly Property Forms As BranoLio.My.MyProject.MyForms
        Get
            Return BranoLio.My.MyProject.Forms
        End Get
    End Property
End Module
