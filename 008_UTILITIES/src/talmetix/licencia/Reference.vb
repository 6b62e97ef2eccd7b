' SOAP client for a license validation service, plus the record it returns and its async event
' plumbing. Talmetix_licence takes its URL from settings and exposes validacion both as a blocking
' call and as an async call. The async call's completion raises validacionCompleted with
' validacionCompletedEventArgs, whose Result yields the miladex_Series record. When the URL is a
' localhost service, the client uses default credentials until the caller sets them explicitly.
' Moving such a client to a non-local URL turns default credentials off.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace talmetix.licencia
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Talmetix_licenceSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class Talmetix_licence
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Created on the first async call and reused for every later one.
        ''' </summary>
        Private validacionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only when the constructor itself turned on default credentials for a local URL;
        ''' any explicit set makes it True.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.UTILITIES_talmetix_licencia_Talmetix_licence
            ' For example, host "localhost" on port 8080 counts as local, so default credentials
            ' go on and the flag stays False; port 80 or any other host sets the flag to True.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' The setter switches default credentials off only when moving from a local URL to a
        ''' non-local one and the caller never set them. Shadows means this logic runs only through
        ''' a reference of this type.
        ''' </summary>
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
                ' Marks the choice as explicit so later Url changes leave it alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event validacionCompleted As validacionCompletedEventHandler
        
        ''' <summary>
        ''' Sends the three arguments as a wrapped document-literal request; network failures
        ''' surface as WebException, which registro catches.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/validacion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function validacion(ByVal eSerial As String, ByVal eCliente As String, ByVal idDistribuidor As Integer) As miladex_Series
            ' The wrapped response has a single part, the miladex_Series result.
            Dim results() As Object = Me.Invoke("validacion", New Object() {eSerial, eCliente, idDistribuidor})
            Return CType(results(0),miladex_Series)
        End Function
        
        ''' <summary>
        ''' Same as the four-argument overload with no user state.
        ''' </summary>
        Public Overloads Sub validacionAsync(ByVal eSerial As String, ByVal eCliente As String, ByVal idDistribuidor As Integer)
            Me.validacionAsync(eSerial, eCliente, idDistribuidor, Nothing)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync returns at once and reports completion through the shared callback with
        ''' userState attached.
        ''' </summary>
        Public Overloads Sub validacionAsync(ByVal eSerial As String, ByVal eCliente As String, ByVal idDistribuidor As Integer, ByVal userState As Object)
            If (Me.validacionOperationCompleted Is Nothing) Then
                Me.validacionOperationCompleted = AddressOf Me.OnvalidacionOperationCompleted
            End If
            Me.InvokeAsync("validacion", New Object() {eSerial, eCliente, idDistribuidor}, Me.validacionOperationCompleted, userState)
        End Sub
        
        Private Sub OnvalidacionOperationCompleted(ByVal arg As Object)
            ' The event's backing field is checked first so nothing is built when no handler is
            ' attached.
            If (Not (Me.validacionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent validacionCompleted(Me, New validacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels only the pending call started with the same userState.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Null or empty means not local; any other value must parse as an absolute URI, or New
            ' Uri throws.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Local requires both host "localhost" in any letter case and a port of 1024 or
            ' higher.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Record the service returns, filled by XML deserialization; elements missing from the reply
    ''' leave the defaults, such as Nothing strings, 0, False and Date.MinValue.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class miladex_Series
        
        Private numeroClienteField As String
        
        ''' <summary>
        ''' The code registro passes on to validarLicencia and stores as the accepted serial.
        ''' </summary>
        Private numeroServidorField As String
        
        Private clienteField As String
        
        Private idDistribuidorField As Integer
        
        Private fechaAltaField As Date
        
        Private version_MantenimientoField As Integer
        
        Private foundField As Boolean
        
        Public Property numeroCliente() As String
            Get
                Return Me.numeroClienteField
            End Get
            Set
                Me.numeroClienteField = value
            End Set
        End Property
        
        Public Property numeroServidor() As String
            Get
                Return Me.numeroServidorField
            End Get
            Set
                Me.numeroServidorField = value
            End Set
        End Property
        
        Public Property cliente() As String
            Get
                Return Me.clienteField
            End Get
            Set
                Me.clienteField = value
            End Set
        End Property
        
        Public Property idDistribuidor() As Integer
            Get
                Return Me.idDistribuidorField
            End Get
            Set
                Me.idDistribuidorField = value
            End Set
        End Property
        
        Public Property fechaAlta() As Date
            Get
                Return Me.fechaAltaField
            End Get
            Set
                Me.fechaAltaField = value
            End Set
        End Property
        
        Public Property version_Mantenimiento() As Integer
            Get
                Return Me.version_MantenimientoField
            End Get
            Set
                Me.version_MantenimientoField = value
            End Set
        End Property
        
        Public Property found() As Boolean
            Get
                Return Me.foundField
            End Get
            Set
                Me.foundField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub validacionCompletedEventHandler(ByVal sender As Object, ByVal e As validacionCompletedEventArgs)
    
    '''<summary>
    '''Comentarios relacionados con la operación validacion.
    '''</summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class validacionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply parts from the completed invoke; only element 0 is read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' RaiseExceptionIfNecessary throws when the call failed or was cancelled, so handlers
        ''' should check Error and Cancelled before reading this.
        ''' </summary>
        Public ReadOnly Property Result() As miladex_Series
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),miladex_Series)
            End Get
        End Property
    End Class
    
End Namespace
