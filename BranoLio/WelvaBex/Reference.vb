' A SOAP client for a web service with four operations: LerClientes, LerCliBranoLio,
' AtivaChaveBranoLio and BuscaAtuBanco. Each operation can be called in two ways. The blocking
' call goes through Invoke and casts the returned object array. The Async call goes through
' InvokeAsync, and a per-operation callback later raises a typed Completed event whose args class
' wraps that same array. The endpoint comes from application settings when the client is built. A
' flag tracks whether the caller chose the credential mode, so the Url setter only changes
' credentials the client set itself.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WelvaBex

    ''' <summary>
    ''' The binding attribute names the SOAP binding that the SoapDocumentMethod operations below
    ''' belong to, and DebuggerStepThrough makes the debugger step over this class's code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://tempuri.org/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Each of these four callbacks is created on the first Async call of its operation and
        ''' then reused, so repeated calls add no new delegates.
        ''' </summary>
        Private LerClientesOperationCompleted As System.Threading.SendOrPostCallback

        Private LerCliBranoLioOperationCompleted As System.Threading.SendOrPostCallback

        Private AtivaChaveBranoLioOperationCompleted As System.Threading.SendOrPostCallback

        Private BuscaAtuBancoOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' True once a caller has set UseDefaultCredentials, or when the constructor's URL was not
        ''' local; while it is False, the Url setter may switch default credentials back off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        ''' <summary>
        ''' Assigning Me.Url goes through the shadowing setter below; MyBase.Url is not yet set at
        ''' that point, so the local-host test there is false and the value is simply stored.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.BranoLio_WelvaBex_Service1
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Setting UseDefaultCredentials through the shadowing property marks the flag
                ' True, so the next line must come after it to record that this choice was made
                ' here, not by the caller.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' Shadows the base Url so that a change of endpoint can undo credentials turned on for a
        ''' local service.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are turned off only when all three hold: the old URL was
                ' local, the caller never chose credentials, and the new URL is not local. A move
                ' from a localhost URL on port 8080 to another host clears them; a move between
                ' two local URLs leaves them on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property

        ''' <summary>
        ''' Any assignment here, even of the current value, marks the choice as explicit, and after
        ''' that Url changes no longer touch it.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        Public Event LerClientesCompleted As LerClientesCompletedEventHandler

        Public Event LerCliBranoLioCompleted As LerCliBranoLioCompletedEventHandler

        Public Event AtivaChaveBranoLioCompleted As AtivaChaveBranoLioCompletedEventHandler

        Public Event BuscaAtuBancoCompleted As BuscaAtuBancoCompletedEventHandler

        ''' <summary>
        ''' A blocking call: Invoke sends Senha and Comando in this order as the wrapped request
        ''' elements, and results(0) holds the returned DataSet. A fault from the service surfaces
        ''' as an exception from Invoke.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/LerClientes", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LerClientes(ByVal Senha As String, ByVal Comando As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("LerClientes", New Object() {Senha, Comando})
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Same as the four-argument overload with no user state, so the completed event's
        ''' UserState will be Nothing.
        ''' </summary>
        Public Overloads Sub LerClientesAsync(ByVal Senha As String, ByVal Comando As String)
            Me.LerClientesAsync(Senha, Comando, Nothing)
        End Sub

        ''' <summary>
        ''' The caller must subscribe to LerClientesCompleted before this call to see the result.
        ''' userState is handed back in the event args and is also the key CancelAsync uses.
        ''' </summary>
        Public Overloads Sub LerClientesAsync(ByVal Senha As String, ByVal Comando As String, ByVal userState As Object)
            If (Me.LerClientesOperationCompleted Is Nothing) Then
                Me.LerClientesOperationCompleted = AddressOf Me.OnLerClientesOperationCompleted
            End If
            Me.InvokeAsync("LerClientes", New Object() {Senha, Comando}, Me.LerClientesOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' arg is the InvokeCompletedEventArgs built by the base class. LerClientesCompletedEvent
        ''' is the backing delegate of the event, and when no handler is attached the result is
        ''' dropped without building event args.
        ''' </summary>
        Private Sub OnLerClientesOperationCompleted(ByVal arg As Object)
            If (Not (Me.LerClientesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LerClientesCompleted(Me, New LerClientesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Mensagem is sent as the third request element, and its new value comes back in
        ''' results(1), after the DataSet in results(0). So the reply lists the return value first
        ''' and the ByRef outputs after it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/LerCliBranoLio", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LerCliBranoLio(ByVal EMail As String, ByVal Chave As String, ByRef Mensagem As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("LerCliBranoLio", New Object() {EMail, Chave, Mensagem})
            Mensagem = CType(results(1),String)
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' The Async forms take Mensagem ByVal; its returned value is read from the Mensagem
        ''' property of the completed event args instead.
        ''' </summary>
        Public Overloads Sub LerCliBranoLioAsync(ByVal EMail As String, ByVal Chave As String, ByVal Mensagem As String)
            Me.LerCliBranoLioAsync(EMail, Chave, Mensagem, Nothing)
        End Sub

        Public Overloads Sub LerCliBranoLioAsync(ByVal EMail As String, ByVal Chave As String, ByVal Mensagem As String, ByVal userState As Object)
            If (Me.LerCliBranoLioOperationCompleted Is Nothing) Then
                Me.LerCliBranoLioOperationCompleted = AddressOf Me.OnLerCliBranoLioOperationCompleted
            End If
            ' The argument order here must match the blocking LerCliBranoLio, because both send
            ' the same wrapped request.
            Me.InvokeAsync("LerCliBranoLio", New Object() {EMail, Chave, Mensagem}, Me.LerCliBranoLioOperationCompleted, userState)
        End Sub

        Private Sub OnLerCliBranoLioOperationCompleted(ByVal arg As Object)
            If (Not (Me.LerCliBranoLioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LerCliBranoLioCompleted(Me, New LerCliBranoLioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same request shape as LerCliBranoLio, but results(0) is a Boolean and results(1) is
        ''' written back to Mensagem.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AtivaChaveBranoLio", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AtivaChaveBranoLio(ByVal EMail As String, ByVal Chave As String, ByRef Mensagem As String) As Boolean
            Dim results() As Object = Me.Invoke("AtivaChaveBranoLio", New Object() {EMail, Chave, Mensagem})
            Mensagem = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function

        Public Overloads Sub AtivaChaveBranoLioAsync(ByVal EMail As String, ByVal Chave As String, ByVal Mensagem As String)
            Me.AtivaChaveBranoLioAsync(EMail, Chave, Mensagem, Nothing)
        End Sub

        Public Overloads Sub AtivaChaveBranoLioAsync(ByVal EMail As String, ByVal Chave As String, ByVal Mensagem As String, ByVal userState As Object)
            If (Me.AtivaChaveBranoLioOperationCompleted Is Nothing) Then
                Me.AtivaChaveBranoLioOperationCompleted = AddressOf Me.OnAtivaChaveBranoLioOperationCompleted
            End If
            ' Completion is reported through AtivaChaveBranoLioCompleted, where Result and
            ' Mensagem read the same two slots as the blocking form.
            Me.InvokeAsync("AtivaChaveBranoLio", New Object() {EMail, Chave, Mensagem}, Me.AtivaChaveBranoLioOperationCompleted, userState)
        End Sub

        Private Sub OnAtivaChaveBranoLioOperationCompleted(ByVal arg As Object)
            If (Not (Me.AtivaChaveBranoLioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AtivaChaveBranoLioCompleted(Me, New AtivaChaveBranoLioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The two Integer versions are boxed into the argument array as given; the client checks
        ''' neither their order nor their range, so any limits are left to the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/BuscaAtuBanco", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BuscaAtuBanco(ByVal Sistema As String, ByVal VersaoInicial As Integer, ByVal VersaoFinal As Integer, ByRef Mensagem As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("BuscaAtuBanco", New Object() {Sistema, VersaoInicial, VersaoFinal, Mensagem})
            Mensagem = CType(results(1),String)
            Return CType(results(0),System.Data.DataSet)
        End Function

        Public Overloads Sub BuscaAtuBancoAsync(ByVal Sistema As String, ByVal VersaoInicial As Integer, ByVal VersaoFinal As Integer, ByVal Mensagem As String)
            Me.BuscaAtuBancoAsync(Sistema, VersaoInicial, VersaoFinal, Mensagem, Nothing)
        End Sub

        Public Overloads Sub BuscaAtuBancoAsync(ByVal Sistema As String, ByVal VersaoInicial As Integer, ByVal VersaoFinal As Integer, ByVal Mensagem As String, ByVal userState As Object)
            If (Me.BuscaAtuBancoOperationCompleted Is Nothing) Then
                Me.BuscaAtuBancoOperationCompleted = AddressOf Me.OnBuscaAtuBancoOperationCompleted
            End If
            ' Sistema, the two versions and Mensagem are sent in the same order as the blocking
            ' BuscaAtuBanco.
            Me.InvokeAsync("BuscaAtuBanco", New Object() {Sistema, VersaoInicial, VersaoFinal, Mensagem}, Me.BuscaAtuBancoOperationCompleted, userState)
        End Sub

        Private Sub OnBuscaAtuBancoOperationCompleted(ByVal arg As Object)
            If (Not (Me.BuscaAtuBancoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BuscaAtuBancoCompleted(Me, New BuscaAtuBancoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Forwards to the base class, which finds the pending call by the same userState object
        ''' given to the Async method.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        ''' <summary>
        ''' True only when the host is the text localhost, in any letter case, and the port is 1024
        ''' or higher. With no port, an http URL uses port 80 and gives False. A loopback IP address
        ''' also gives False, because the host is compared as text.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed string makes the Uri constructor throw, and that exception
            ' escapes through the Url setter or the constructor.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

    ''' <summary>
    ''' Carries the raw result array of one LerClientes call together with the error, cancelled flag
    ''' and user state kept by AsyncCompletedEventArgs.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LerClientesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' The array exactly as InvokeCompletedEventArgs.Results delivered it, with the return
        ''' value at index 0.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' RaiseExceptionIfNecessary throws if the call was cancelled or failed, so the
                ' array is never read after an error, when it may be unusable.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same pattern for LerCliBranoLio, with the ByRef Mensagem exposed as a second property.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class LerCliBranoLioCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property

        Public ReadOnly Property Mensagem() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 1 holds the Mensagem value returned by the service, just as the blocking
                ' call copies it into its ByRef argument.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completed-event args for AtivaChaveBranoLio: a Boolean at index 0 and Mensagem at index 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AtivaChaveBranoLioCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Before the cast, the guard above rules out a failed or cancelled call.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property

        Public ReadOnly Property Mensagem() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completed-event args for BuscaAtuBanco: a DataSet at index 0 and Mensagem at index 1.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Class BuscaAtuBancoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property

        Public ReadOnly Property Mensagem() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Like Result, this getter throws first when the call failed or was cancelled, so
                ' reading only Mensagem does not hide an error.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for AtivaChaveBranoLioCompleted; the raising code passes the Service1
    ''' instance as sender.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub AtivaChaveBranoLioCompletedEventHandler(ByVal sender As Object, ByVal e As AtivaChaveBranoLioCompletedEventArgs)

    ''' <summary>
    ''' Handler signature for BuscaAtuBancoCompleted; handlers read Result and Mensagem from e, and
    ''' these throw if the call failed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub BuscaAtuBancoCompletedEventHandler(ByVal sender As Object, ByVal e As BuscaAtuBancoCompletedEventArgs)

    ''' <summary>
    ''' Handler signature for LerCliBranoLioCompleted, raised from
    ''' OnLerCliBranoLioOperationCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub LerCliBranoLioCompletedEventHandler(ByVal sender As Object, ByVal e As LerCliBranoLioCompletedEventArgs)

    ''' <summary>
    ''' Handler signature for LerClientesCompleted, whose args expose only Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub LerClientesCompletedEventHandler(ByVal sender As Object, ByVal e As LerClientesCompletedEventArgs)

End Namespace
