' A SOAP client proxy sends a serial, a client string and a distributor id to a remote
' "validacion" operation and reads back a miladex_Series record. The synchronous call returns that
' record directly. The asynchronous call hands a shared callback to InvokeAsync, which raises
' validacionCompleted with a validacionCompletedEventArgs that wraps the result, error, cancel
' flag and user state. The service address comes from application settings. A flag shared by the
' constructor and both shadowed properties decides whether default credentials are switched on
' automatically for a localhost service on a high port, and switched off again when the address
' moves away.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace drarotec.licencias
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Talmetix_licenceSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class Talmetix_licence
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Callback delegate for async completions, created on the first async call and reused for
        ''' every call after that.
        ''' </summary>
        Private validacionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once UseDefaultCredentials has been set through the shadowed property, so later Url
        ''' changes leave the credentials alone.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' Assigning through Me.Url runs the shadowed setter's credential check rather than
            ' writing the base address directly.
            Me.Url = Global.milaDex.My.MySettings.Default.milaDex_drarotec_licencias_Talmetix_licence
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' This must follow the line above, because that setter marks the flag true, and
                ' resetting it keeps the automatic choice undoable by the Url setter.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any explicit set, even to the current value, stops the Url setter from changing
                ' credentials afterwards.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event validacionCompleted As validacionCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/validacion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function validacion(ByVal eSerial As String, ByVal eCliente As String, ByVal idDistribuidor As Integer) As miladex_Series
            ' The three arguments are sent in this order as the wrapped request parameters;
            ' element 0 of the reply array holds the operation's return value.
            Dim results() As Object = Me.Invoke("validacion", New Object() {eSerial, eCliente, idDistribuidor})
            Return CType(results(0),miladex_Series)
        End Function
        
        '''<remarks/>
        Public Overloads Sub validacionAsync(ByVal eSerial As String, ByVal eCliente As String, ByVal idDistribuidor As Integer)
            ' Passes Nothing as the user state, so the completion event's UserState will be
            ' Nothing.
            Me.validacionAsync(eSerial, eCliente, idDistribuidor, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub validacionAsync(ByVal eSerial As String, ByVal eCliente As String, ByVal idDistribuidor As Integer, ByVal userState As Object)
            If (Me.validacionOperationCompleted Is Nothing) Then
                Me.validacionOperationCompleted = AddressOf Me.OnvalidacionOperationCompleted
            End If
            ' The callback runs OnvalidacionOperationCompleted when the call finishes, fails or is
            ' cancelled.
            Me.InvokeAsync("validacion", New Object() {eSerial, eCliente, idDistribuidor}, Me.validacionOperationCompleted, userState)
        End Sub
        
        Private Sub OnvalidacionOperationCompleted(ByVal arg As Object)
            ' Tests the event's backing field so that no event arguments are built when nobody has
            ' subscribed.
            If (Not (Me.validacionCompletedEvent) Is Nothing) Then
                ' InvokeAsync delivers its outcome to the callback as an InvokeCompletedEventArgs,
                ' which this cast relies on.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent validacionCompleted(Me, New validacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending call started with this same userState; its completion event then
            ' reports Cancelled.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A null url counts as not local and is never parsed.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Parsing throws on a string that is not an absolute URI, so a relative address fails
            ' here rather than returning false.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class miladex_Series
        
        ''' <summary>
        ''' Plain record filled by XML deserialization of the reply, with each public property read
        ''' from the matching element; no values are checked.
        ''' </summary>
        Private numeroClienteField As String
        
        Private numeroServidorField As String
        
        Private clienteField As String
        
        Private idDistribuidorField As Integer
        
        ''' <summary>
        ''' Keeps Date's default value when the reply leaves it unset.
        ''' </summary>
        Private fechaAltaField As Date
        
        Private version_MantenimientoField As Integer
        
        Private foundField As Boolean
        
        '''<remarks/>
        Public Property numeroCliente() As String
            Get
                Return Me.numeroClienteField
            End Get
            Set
                Me.numeroClienteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property numeroServidor() As String
            Get
                Return Me.numeroServidorField
            End Get
            Set
                Me.numeroServidorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property cliente() As String
            Get
                Return Me.clienteField
            End Get
            Set
                Me.clienteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property idDistribuidor() As Integer
            Get
                Return Me.idDistribuidorField
            End Get
            Set
                Me.idDistribuidorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property fechaAlta() As Date
            Get
                Return Me.fechaAltaField
            End Get
            Set
                Me.fechaAltaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property version_Mantenimiento() As Integer
            Get
                Return Me.version_MantenimientoField
            End Get
            Set
                Me.version_MantenimientoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property found() As Boolean
            Get
                Return Me.foundField
            End Get
            Set
                Me.foundField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class validacionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw reply array from the completed call; only element 0 is read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As miladex_Series
            Get
                ' Throws if the call failed or was cancelled, so Result is only returned for a
                ' successful call.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),miladex_Series)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub validacionCompletedEventHandler(ByVal sender As Object, ByVal e As validacionCompletedEventArgs)
    
End Namespace
