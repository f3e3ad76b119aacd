Option Strict On
Option Explicit On


Namespace WSFEL
    
    ''' <summary>
    ''' Client for the SOAP endpoint. Each operation is offered as a blocking method, a pair of
    ''' Async overloads and a Completed event. All three share the operation name, which ties them
    ''' to the same service action.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="soapHttpEndpointHttps", [Namespace]:="http://tempuri.org/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaBase))>  _
    Public Class soapHttpEndpointHttps
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' One completion callback per operation, left Nothing until the matching Async method
        ''' first runs.
        ''' </summary>
        Private TimbrarCFDIOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Backs CancelarCFDIAsync only. CancelarCFDIConValidacion has its own field further down
        ''' even though the two operations take identical arguments, so their completions never
        ''' cross.
        ''' </summary>
        Private CancelarCFDIOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Nothing in the class sets this field, or any of its siblings, back to Nothing. After the
        ''' first CancelacionAsincronaAsync call, the If test in that method is always false and the
        ''' same delegate is reused.
        ''' </summary>
        Private CancelacionAsincronaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EstatusCancelacionAsincronaOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The delegate stored here is what InvokeAsync calls with the completion arguments.
        ''' ObtenerPDFCompleted is raised from inside that callback, not directly by the base class.
        ''' </summary>
        Private ObtenerPDFOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerAcuseEnvioOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerAcuseCancelacionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CambiarPasswordOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' These fields are filled lazily, so an instance that only ever makes blocking calls never
        ''' creates any of these delegates.
        ''' </summary>
        Private ConsultarComplementoTimbreOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConsultarTimbrePorReferenciaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConsultarTimbrePorSelloOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConsultarCreditosOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' One field serves both ConsultarComprobantesAsync overloads, because the shorter one
        ''' forwards to the longer.
        ''' </summary>
        Private ConsultarComprobantesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ValidarRFCOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerPeticionesPendientesCancelacionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProcesarAceptacionRechazoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CancelarCFDIConValidacionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the last per-operation callback. Adding an operation means adding a field, an
        ''' event, a blocking method, two Async overloads and a completion handler in this same
        ''' pattern, all keyed to one operation name string.
        ''' </summary>
        Private ConsultarComprobantesRelacionadosOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the credential choice belongs to the caller. While it is false, switching from
        ''' a local Url to a remote one turns default credentials off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' The fixed endpoint is https on the default port 443, so the helper returns false and the
        ''' Else branch runs. The flag then starts true, and the Url setter never changes
        ''' UseDefaultCredentials for this instance. During this first assignment the setter tests
        ''' the base's current URL first, and the helper returns false for Nothing without parsing.
        ''' </summary>
        Public Sub New()
            ' Visual Basic requires MyBase.New to be the first statement. It also means the base
            ' is fully built before the shadowing Url setter below reads MyBase.Url.
            MyBase.New
            ' Assigning through Me.Url goes through the shadowing setter rather than straight to
            ' the base, so the credential check runs even here. To point the client at another
            ' endpoint, set Url after construction; that assignment passes through the same check.
            Me.Url = "https://www.appfacturainteligente.com/WSTimbrado33/WSCFDI33.svc"
            ' Only a localhost endpoint on port 1024 or above turns default credentials on here.
            ' The flag is left false so that a later move to a non-local URL turns them off again.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Writing through the shadowing property sets the explicit flag to true as a side
                ' effect. That is why the next line has to put it back to false.
                Me.UseDefaultCredentials = true
                ' This line must follow the one above. If the two were swapped, the flag would end
                ' up true and the Url setter could never drop default credentials.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' With the flag true, the Url setter's reset can never fire, and that setter only
                ' ever writes false. A later Url change, even to a localhost address, therefore
                ' never turns default credentials on; only this constructor does.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows rather than Overrides means the credential logic runs only when Url is set
        ''' through a reference of this type. Setting it through a SoapHttpClientProtocol reference
        ''' goes straight to the base and skips the check.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' Returns whatever the base holds, including a value written through a
                ' SoapHttpClientProtocol reference that skipped the setter below.
                Return MyBase.Url
            End Get
            Set
                ' The check reads MyBase.Url before the assignment below, so it compares the old
                ' endpoint with the new one. If the assignment moved up, the new value would be
                ' tested twice and the reset could never fire. Default credentials are dropped
                ' only when all three conditions hold: the old URL was local, the caller never set
                ' UseDefaultCredentials, and the new URL is not local. AndAlso stops early, so
                ' value is parsed only when the first two hold, and a malformed value throws here
                ' only in that case.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes MyBase directly rather than going through the shadowing
                    ' property. That keeps the explicit flag false; a write through
                    ' Me.UseDefaultCredentials would record the choice as the caller's and block
                    ' later resets.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new value is stored only after the check, whatever its outcome. If the
                ' helper throws on the new value, this line is never reached and the old URL
                ' stays. Trace: old URL on localhost at port 8080, flag false, new URL on another
                ' host at port 443. All three tests hold, credentials drop to false, then the new
                ' URL is stored.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' As with Url, a write through a base-typed reference changes the credentials without
        ''' recording that the caller chose them. A later Url change may then still reset them.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' Reads the base directly, so it also reflects the Url setter's reset, which
                ' changes the base without touching the explicit flag.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Example: writing True while the current URL is local keeps it True after a later
                ' move to a remote URL, because the flag set below blocks the Url setter's reset.
                MyBase.UseDefaultCredentials = value
                ' The flag is set on every write, including writes of false, and nothing clears
                ' it. Once a caller assigns this property, the Url setter leaves credentials alone
                ' for the life of the instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Completion events are raised through the base class's async operation, which posts to
        ''' the synchronization context captured when the call started. A call started on a Windows
        ''' Forms UI thread therefore raises its event on that thread.
        ''' </summary>
        Public Event TimbrarCFDICompleted As TimbrarCFDICompletedEventHandler
        
        ''' <summary>
        ''' Raised only for calls started through CancelarCFDIAsync. A blocking CancelarCFDI call
        ''' returns its result directly and raises nothing.
        ''' </summary>
        Public Event CancelarCFDICompleted As CancelarCFDICompletedEventHandler
        
        ''' <summary>
        ''' Handlers are checked when the call completes, not when it starts. A handler attached
        ''' after CancelacionAsincronaAsync returns, but before the response arrives, still receives
        ''' it.
        ''' </summary>
        Public Event CancelacionAsincronaCompleted As CancelacionAsincronaCompletedEventHandler
        
        Public Event EstatusCancelacionAsincronaCompleted As EstatusCancelacionAsincronaCompletedEventHandler
        
        ''' <summary>
        ''' The completion handler tests ObtenerPDFCompletedEvent, the hidden field Visual Basic
        ''' declares for this event. Renaming the event renames that field, and the test in the
        ''' handler has to follow.
        ''' </summary>
        Public Event ObtenerPDFCompleted As ObtenerPDFCompletedEventHandler
        
        Public Event ObtenerAcuseEnvioCompleted As ObtenerAcuseEnvioCompletedEventHandler
        
        Public Event ObtenerAcuseCancelacionCompleted As ObtenerAcuseCancelacionCompletedEventHandler
        
        ''' <summary>
        ''' The blocking CambiarPassword reports a SOAP fault by throwing, while this event reports
        ''' it through its arguments. Code that switches between the two paths needs both kinds of
        ''' handling.
        ''' </summary>
        Public Event CambiarPasswordCompleted As CambiarPasswordCompletedEventHandler
        
        Public Event ConsultarComplementoTimbreCompleted As ConsultarComplementoTimbreCompletedEventHandler
        
        Public Event ConsultarTimbrePorReferenciaCompleted As ConsultarTimbrePorReferenciaCompletedEventHandler
        
        Public Event ConsultarTimbrePorSelloCompleted As ConsultarTimbrePorSelloCompletedEventHandler
        
        ''' <summary>
        ''' Delivers the outcome of ConsultarCreditosAsync. ConsultarCreditos is the only operation
        ''' here whose blocking method returns RespuestaCreditos.
        ''' </summary>
        Public Event ConsultarCreditosCompleted As ConsultarCreditosCompletedEventHandler
        
        Public Event ConsultarComprobantesCompleted As ConsultarComprobantesCompletedEventHandler
        
        Public Event ValidarRFCCompleted As ValidarRFCCompletedEventHandler
        
        Public Event ObtenerPeticionesPendientesCancelacionCompleted As ObtenerPeticionesPendientesCancelacionCompletedEventHandler
        
        Public Event ProcesarAceptacionRechazoCompleted As ProcesarAceptacionRechazoCompletedEventHandler
        
        ''' <summary>
        ''' CancelarCFDIConValidacion takes the same parameters and returns the same type as
        ''' CancelarCFDI, yet keeps its own event. A handler on one never sees the other's results.
        ''' </summary>
        Public Event CancelarCFDIConValidacionCompleted As CancelarCFDIConValidacionCompletedEventHandler
        
        ''' <summary>
        ''' Each of the eighteen events declared here is raised from exactly one private completion
        ''' handler below, and that handler checks for subscribers first.
        ''' </summary>
        Public Event ConsultarComprobantesRelacionadosCompleted As ConsultarComprobantesRelacionadosCompletedEventHandler
        
        ''' <summary>
        ''' Parameter names become the element names in the request, and the action and namespaces
        ''' in this attribute must match what the service expects. Renaming a parameter changes the
        ''' message even though every Visual Basic caller still compiles.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/TimbrarCFDI", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TimbrarCFDI(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal cadenaXML As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal referencia As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' Invoke finds this method by name and serializes the object array against its
            ' declared parameters by position, so the array order must match the signature
            ' exactly. The call blocks the calling thread until the response arrives or Timeout
            ' elapses. A SOAP fault surfaces as a SoapException.
            Dim results() As Object = Me.Invoke("TimbrarCFDI", New Object() {usuario, password, cadenaXML, referencia})
            ' The first result is the return element. CType throws InvalidCastException if the
            ' deserialized object is of another type. A nil response element yields Nothing, so
            ' callers must check for it before reading fields.
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        ''' <summary>
        ''' Starts the call with no userState, so the completed event cannot tell overlapping calls
        ''' made through this overload apart.
        ''' </summary>
        Public Overloads Sub TimbrarCFDIAsync(ByVal usuario As String, ByVal password As String, ByVal cadenaXML As String, ByVal referencia As String)
            ' The short overload exists only to supply a Nothing userState; all the work happens
            ' in the five-argument overload.
            Me.TimbrarCFDIAsync(usuario, password, cadenaXML, referencia, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is handed back in the event arguments and is the key CancelAsync uses to find
        ''' the call. Pass a distinct object per call if overlapping calls must be told apart or
        ''' cancelled.
        ''' </summary>
        Public Overloads Sub TimbrarCFDIAsync(ByVal usuario As String, ByVal password As String, ByVal cadenaXML As String, ByVal referencia As String, ByVal userState As Object)
            ' The callback delegate is created on first use and reused by every later async call
            ' of this operation. All such calls share one completion path and are told apart only
            ' by userState.
            If (Me.TimbrarCFDIOperationCompleted Is Nothing) Then
                ' AddressOf binds the delegate to this instance, so completions of calls started
                ' here raise this instance's event and no other's.
                Me.TimbrarCFDIOperationCompleted = AddressOf Me.OnTimbrarCFDIOperationCompleted
            End If
            ' InvokeAsync takes its serialization metadata from the synchronous TimbrarCFDI
            ' method. That is why the name passed here must match that method and the array must
            ' follow its parameter order. The call returns at once, and the outcome arrives only
            ' through the completion event.
            Me.InvokeAsync("TimbrarCFDI", New Object() {usuario, password, cadenaXML, referencia}, Me.TimbrarCFDIOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs as the callback handed to InvokeAsync once the call finishes. The base passes it
        ''' the completion arguments typed as Object.
        ''' </summary>
        Private Sub OnTimbrarCFDIOperationCompleted(ByVal arg As Object)
            ' With no handler attached the result is discarded, including any error or
            ' cancellation, so a handler must be attached before the call to see failures. Errors
            ' are not thrown here; they travel in the Error property of the event arguments.
            If (Not (Me.TimbrarCFDICompletedEvent) Is Nothing) Then
                ' SendOrPostCallback takes Object, so the InvokeCompletedEventArgs must be cast
                ' back before its fields can be read. Option Strict On requires this narrowing to
                ' be written out.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied into the operation's own args
                ' type. Results is the same array the blocking path reads, so the returned value
                ' sits at index 0.
                RaiseEvent TimbrarCFDICompleted(Me, New TimbrarCFDICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Every operation's attribute repeats the same request and response namespace and the
        ''' literal, wrapped style; only the action differs. Here the XmlArrayItem namespace on
        ''' listaCFDI puts each item element in a namespace separate from the request's own. Editing
        ''' that value renames the items on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/CancelarCFDI", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CancelarCFDI(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal rFCEmisor As String, <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")> ByVal listaCFDI() As DetalleCFDICancelacion, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal clavePrivada_Base64 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordClavePrivada As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaCancelacion
            ' Six values in signature order. Because the array attribute is nullable, a listaCFDI
            ' of Nothing is written as a nil element rather than left out, and an empty array as
            ' an element with no items. A list of three entries yields one wrapper holding three
            ' item elements.
            Dim results() As Object = Me.Invoke("CancelarCFDI", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada})
            ' RespuestaCancelacion is returned here and by CancelarCFDIConValidacion, so one
            ' routine can handle the result of either.
            Return CType(results(0),RespuestaCancelacion)
        End Function
        
        Public Overloads Sub CancelarCFDIAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As DetalleCFDICancelacion, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String)
            ' Supplies Nothing as userState, so overlapping CancelarCFDI calls made through this
            ' overload cannot be told apart in the event.
            Me.CancelarCFDIAsync(usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada, Nothing)
        End Sub
        
        Public Overloads Sub CancelarCFDIAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As DetalleCFDICancelacion, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String, ByVal userState As Object)
            If (Me.CancelarCFDIOperationCompleted Is Nothing) Then
                Me.CancelarCFDIOperationCompleted = AddressOf Me.OnCancelarCFDIOperationCompleted
            End If
            ' This array must match the one in CancelarCFDI element for element, because
            ' InvokeAsync reads parameter metadata from that method. Reordering it in one place
            ' and not the other sends values under the wrong element names.
            Me.InvokeAsync("CancelarCFDI", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada}, Me.CancelarCFDIOperationCompleted, userState)
        End Sub
        
        Private Sub OnCancelarCFDIOperationCompleted(ByVal arg As Object)
            ' CancelarCFDICompletedEvent is the hidden delegate field Visual Basic declares for
            ' the CancelarCFDICompleted event. It is Nothing whenever no handler is attached, and
            ' testing it is how this handler tells whether anyone is listening.
            If (Not (Me.CancelarCFDICompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the same four values, in the same order, as every other completion
                ' handler in the class. Only the args type and the event raised differ.
                RaiseEvent CancelarCFDICompleted(Me, New CancelarCFDICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Here listaCFDI is a plain String array, and its items take the serialization-arrays
        ''' namespace named on the parameter. CancelarCFDI, by contrast, sends
        ''' DetalleCFDICancelacion objects in a data-contract namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/CancelacionAsincrona", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CancelacionAsincrona(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal rFCEmisor As String, <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.microsoft.com/2003/10/Serialization/Arrays")> ByVal listaCFDI() As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal clavePrivada_Base64 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordClavePrivada As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaCancelacionAsincrona
            ' Same six-position layout as CancelarCFDI, but position four holds strings. Passing
            ' the other array type does not compile, because the parameter is typed.
            Dim results() As Object = Me.Invoke("CancelacionAsincrona", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada})
            ' No other method in the class returns RespuestaCancelacionAsincrona.
            Return CType(results(0),RespuestaCancelacionAsincrona)
        End Function
        
        Public Overloads Sub CancelacionAsincronaAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As String, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String)
            Me.CancelacionAsincronaAsync(usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada, Nothing)
        End Sub
        
        Public Overloads Sub CancelacionAsincronaAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As String, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String, ByVal userState As Object)
            If (Me.CancelacionAsincronaOperationCompleted Is Nothing) Then
                Me.CancelacionAsincronaOperationCompleted = AddressOf Me.OnCancelacionAsincronaOperationCompleted
            End If
            ' Same six-value array as the blocking call. A Nothing listaCFDI is sent as a nil
            ' element on this path too.
            Me.InvokeAsync("CancelacionAsincrona", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada}, Me.CancelacionAsincronaOperationCompleted, userState)
        End Sub
        
        Private Sub OnCancelacionAsincronaOperationCompleted(ByVal arg As Object)
            If (Not (Me.CancelacionAsincronaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CancelacionAsincronaCompleted(Me, New CancelacionAsincronaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only the credentials and referencia. The class keeps no record of earlier calls,
        ''' so any referencia obtained from another operation has to be stored by the caller and
        ''' passed back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/EstatusCancelacionAsincrona", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EstatusCancelacionAsincrona(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal referencia As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaEstatusCancelacionAsincrona
            ' No check happens on this side. IsNullable on each parameter turns a Nothing value
            ' into a nil element, and an empty string is sent as an empty element.
            Dim results() As Object = Me.Invoke("EstatusCancelacionAsincrona", New Object() {usuario, password, referencia})
            Return CType(results(0),RespuestaEstatusCancelacionAsincrona)
        End Function
        
        Public Overloads Sub EstatusCancelacionAsincronaAsync(ByVal usuario As String, ByVal password As String, ByVal referencia As String)
            Me.EstatusCancelacionAsincronaAsync(usuario, password, referencia, Nothing)
        End Sub
        
        Public Overloads Sub EstatusCancelacionAsincronaAsync(ByVal usuario As String, ByVal password As String, ByVal referencia As String, ByVal userState As Object)
            If (Me.EstatusCancelacionAsincronaOperationCompleted Is Nothing) Then
                Me.EstatusCancelacionAsincronaOperationCompleted = AddressOf Me.OnEstatusCancelacionAsincronaOperationCompleted
            End If
            Me.InvokeAsync("EstatusCancelacionAsincrona", New Object() {usuario, password, referencia}, Me.EstatusCancelacionAsincronaOperationCompleted, userState)
        End Sub
        
        Private Sub OnEstatusCancelacionAsincronaOperationCompleted(ByVal arg As Object)
            If (Not (Me.EstatusCancelacionAsincronaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EstatusCancelacionAsincronaCompleted(Me, New EstatusCancelacionAsincronaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' LogoBase64 keeps its capital L. Since element names follow parameter names, the request
        ''' carries an element spelled exactly that way, while the other parameters here start in
        ''' lower case.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ObtenerPDF", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerPDF(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uUID As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal LogoBase64 As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' Returns RespuestaTFD33, the same type TimbrarCFDI returns. Eight blocking methods in
            ' this class share it, so the type alone does not tell which operation produced a
            ' value.
            Dim results() As Object = Me.Invoke("ObtenerPDF", New Object() {usuario, password, uUID, LogoBase64})
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        Public Overloads Sub ObtenerPDFAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal LogoBase64 As String)
            Me.ObtenerPDFAsync(usuario, password, uUID, LogoBase64, Nothing)
        End Sub
        
        Public Overloads Sub ObtenerPDFAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal LogoBase64 As String, ByVal userState As Object)
            If (Me.ObtenerPDFOperationCompleted Is Nothing) Then
                Me.ObtenerPDFOperationCompleted = AddressOf Me.OnObtenerPDFOperationCompleted
            End If
            ' The async request carries the same four values as the blocking one; passing Nothing
            ' for LogoBase64 sends a nil element.
            Me.InvokeAsync("ObtenerPDF", New Object() {usuario, password, uUID, LogoBase64}, Me.ObtenerPDFOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerPDFOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerPDFCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenerPDFCompleted(Me, New ObtenerPDFCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ObtenerAcuseEnvio", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerAcuseEnvio(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uUID As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' Three values: the credentials plus uUID. ObtenerAcuseCancelacion and
            ' ConsultarComplementoTimbre have blocking methods with this exact signature and
            ' return type; they differ only in the name passed to Invoke and in their SOAP action.
            Dim results() As Object = Me.Invoke("ObtenerAcuseEnvio", New Object() {usuario, password, uUID})
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        Public Overloads Sub ObtenerAcuseEnvioAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String)
            Me.ObtenerAcuseEnvioAsync(usuario, password, uUID, Nothing)
        End Sub
        
        Public Overloads Sub ObtenerAcuseEnvioAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal userState As Object)
            If (Me.ObtenerAcuseEnvioOperationCompleted Is Nothing) Then
                Me.ObtenerAcuseEnvioOperationCompleted = AddressOf Me.OnObtenerAcuseEnvioOperationCompleted
            End If
            Me.InvokeAsync("ObtenerAcuseEnvio", New Object() {usuario, password, uUID}, Me.ObtenerAcuseEnvioOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerAcuseEnvioOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerAcuseEnvioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenerAcuseEnvioCompleted(Me, New ObtenerAcuseEnvioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ObtenerAcuseCancelacion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerAcuseCancelacion(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uUID As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' Same shape as ObtenerAcuseEnvio. The string passed to Invoke selects which method's
            ' metadata and action are used, so putting the wrong operation name here would send
            ' the request as that other operation.
            Dim results() As Object = Me.Invoke("ObtenerAcuseCancelacion", New Object() {usuario, password, uUID})
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        Public Overloads Sub ObtenerAcuseCancelacionAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String)
            Me.ObtenerAcuseCancelacionAsync(usuario, password, uUID, Nothing)
        End Sub
        
        Public Overloads Sub ObtenerAcuseCancelacionAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal userState As Object)
            If (Me.ObtenerAcuseCancelacionOperationCompleted Is Nothing) Then
                Me.ObtenerAcuseCancelacionOperationCompleted = AddressOf Me.OnObtenerAcuseCancelacionOperationCompleted
            End If
            Me.InvokeAsync("ObtenerAcuseCancelacion", New Object() {usuario, password, uUID}, Me.ObtenerAcuseCancelacionOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerAcuseCancelacionOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerAcuseCancelacionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenerAcuseCancelacionCompleted(Me, New ObtenerAcuseCancelacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/CambiarPassword", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CambiarPassword(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordActual As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordNuevo As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' passwordActual and passwordNuevo are adjacent strings. Swapping them in this array
            ' still compiles, but each value is then sent under the other's element name.
            Dim results() As Object = Me.Invoke("CambiarPassword", New Object() {usuario, passwordActual, passwordNuevo})
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        Public Overloads Sub CambiarPasswordAsync(ByVal usuario As String, ByVal passwordActual As String, ByVal passwordNuevo As String)
            Me.CambiarPasswordAsync(usuario, passwordActual, passwordNuevo, Nothing)
        End Sub
        
        Public Overloads Sub CambiarPasswordAsync(ByVal usuario As String, ByVal passwordActual As String, ByVal passwordNuevo As String, ByVal userState As Object)
            If (Me.CambiarPasswordOperationCompleted Is Nothing) Then
                Me.CambiarPasswordOperationCompleted = AddressOf Me.OnCambiarPasswordOperationCompleted
            End If
            Me.InvokeAsync("CambiarPassword", New Object() {usuario, passwordActual, passwordNuevo}, Me.CambiarPasswordOperationCompleted, userState)
        End Sub
        
        Private Sub OnCambiarPasswordOperationCompleted(ByVal arg As Object)
            If (Not (Me.CambiarPasswordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CambiarPasswordCompleted(Me, New CambiarPasswordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarComplementoTimbre", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarComplementoTimbre(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uUID As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' Sends usuario, password and uUID, the same three elements as ObtenerAcuseEnvio. Only
            ' the action in this method's attribute tells the service which operation to run.
            Dim results() As Object = Me.Invoke("ConsultarComplementoTimbre", New Object() {usuario, password, uUID})
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        Public Overloads Sub ConsultarComplementoTimbreAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String)
            Me.ConsultarComplementoTimbreAsync(usuario, password, uUID, Nothing)
        End Sub
        
        Public Overloads Sub ConsultarComplementoTimbreAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal userState As Object)
            If (Me.ConsultarComplementoTimbreOperationCompleted Is Nothing) Then
                Me.ConsultarComplementoTimbreOperationCompleted = AddressOf Me.OnConsultarComplementoTimbreOperationCompleted
            End If
            Me.InvokeAsync("ConsultarComplementoTimbre", New Object() {usuario, password, uUID}, Me.ConsultarComplementoTimbreOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultarComplementoTimbreOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsultarComplementoTimbreCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The args type here is ConsultarComplementoTimbreCompletedEventArgs, even though
                ' the blocking method returns the same type as TimbrarCFDI. Each operation keeps
                ' its own args type and event.
                RaiseEvent ConsultarComplementoTimbreCompleted(Me, New ConsultarComplementoTimbreCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarTimbrePorReferencia", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarTimbrePorReferencia(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal referencia As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' The third value is referencia rather than uUID, so the request element differs from
            ' the uUID lookups even though all three arguments are strings.
            Dim results() As Object = Me.Invoke("ConsultarTimbrePorReferencia", New Object() {usuario, password, referencia})
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        Public Overloads Sub ConsultarTimbrePorReferenciaAsync(ByVal usuario As String, ByVal password As String, ByVal referencia As String)
            Me.ConsultarTimbrePorReferenciaAsync(usuario, password, referencia, Nothing)
        End Sub
        
        Public Overloads Sub ConsultarTimbrePorReferenciaAsync(ByVal usuario As String, ByVal password As String, ByVal referencia As String, ByVal userState As Object)
            If (Me.ConsultarTimbrePorReferenciaOperationCompleted Is Nothing) Then
                Me.ConsultarTimbrePorReferenciaOperationCompleted = AddressOf Me.OnConsultarTimbrePorReferenciaOperationCompleted
            End If
            Me.InvokeAsync("ConsultarTimbrePorReferencia", New Object() {usuario, password, referencia}, Me.ConsultarTimbrePorReferenciaOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultarTimbrePorReferenciaOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsultarTimbrePorReferenciaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConsultarTimbrePorReferenciaCompleted(Me, New ConsultarTimbrePorReferenciaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarTimbrePorSello", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarTimbrePorSello(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal sello As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' The third value is sello. As with every String argument in this class, no length or
            ' format check happens before sending.
            Dim results() As Object = Me.Invoke("ConsultarTimbrePorSello", New Object() {usuario, password, sello})
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        Public Overloads Sub ConsultarTimbrePorSelloAsync(ByVal usuario As String, ByVal password As String, ByVal sello As String)
            Me.ConsultarTimbrePorSelloAsync(usuario, password, sello, Nothing)
        End Sub
        
        Public Overloads Sub ConsultarTimbrePorSelloAsync(ByVal usuario As String, ByVal password As String, ByVal sello As String, ByVal userState As Object)
            If (Me.ConsultarTimbrePorSelloOperationCompleted Is Nothing) Then
                Me.ConsultarTimbrePorSelloOperationCompleted = AddressOf Me.OnConsultarTimbrePorSelloOperationCompleted
            End If
            Me.InvokeAsync("ConsultarTimbrePorSello", New Object() {usuario, password, sello}, Me.ConsultarTimbrePorSelloOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultarTimbrePorSelloOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsultarTimbrePorSelloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConsultarTimbrePorSelloCompleted(Me, New ConsultarTimbrePorSelloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Only the credentials are sent. Under the wrapped style, both values travel inside one
        ''' element named after the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarCreditos", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarCreditos(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaCreditos
            ' Two values, the shortest array in the class, which is why the Async overload with
            ' userState takes only three arguments.
            Dim results() As Object = Me.Invoke("ConsultarCreditos", New Object() {usuario, password})
            Return CType(results(0),RespuestaCreditos)
        End Function
        
        Public Overloads Sub ConsultarCreditosAsync(ByVal usuario As String, ByVal password As String)
            Me.ConsultarCreditosAsync(usuario, password, Nothing)
        End Sub
        
        Public Overloads Sub ConsultarCreditosAsync(ByVal usuario As String, ByVal password As String, ByVal userState As Object)
            If (Me.ConsultarCreditosOperationCompleted Is Nothing) Then
                Me.ConsultarCreditosOperationCompleted = AddressOf Me.OnConsultarCreditosOperationCompleted
            End If
            ' Both values are strings, so no Specified flags are involved; the array carries just
            ' the two credentials.
            Me.InvokeAsync("ConsultarCreditos", New Object() {usuario, password}, Me.ConsultarCreditosOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultarCreditosOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsultarCreditosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConsultarCreditosCompleted(Me, New ConsultarCreditosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' fechaInicial, fechaFinal and filaInicial are value types and cannot be Nothing, so each
        ''' is paired with an XmlIgnore flag whose name ends in Specified. The serializer writes a
        ''' value element only when its flag is True. Example: fechaInicialSpecified False,
        ''' fechaFinalSpecified True, and filaInicialSpecified True with filaInicial 0 sends
        ''' fechaFinal and a filaInicial of 0, but no fechaInicial element, whatever date that
        ''' argument holds.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarComprobantes", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarComprobantes(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, ByVal fechaInicial As Date, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal fechaInicialSpecified As Boolean, ByVal fechaFinal As Date, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal fechaFinalSpecified As Boolean, ByVal filaInicial As Integer, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal filaInicialSpecified As Boolean) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaReporte
            ' The flags travel in the array next to their values, in signature order. Dropping
            ' them from the array would shift every later argument onto the wrong parameter.
            Dim results() As Object = Me.Invoke("ConsultarComprobantes", New Object() {usuario, password, fechaInicial, fechaInicialSpecified, fechaFinal, fechaFinalSpecified, filaInicial, filaInicialSpecified})
            ' RespuestaReporte is returned by this operation alone.
            Return CType(results(0),RespuestaReporte)
        End Function
        
        ''' <summary>
        ''' Takes the same flags as the blocking call: pass True for each value meant to reach the
        ''' service.
        ''' </summary>
        Public Overloads Sub ConsultarComprobantesAsync(ByVal usuario As String, ByVal password As String, ByVal fechaInicial As Date, ByVal fechaInicialSpecified As Boolean, ByVal fechaFinal As Date, ByVal fechaFinalSpecified As Boolean, ByVal filaInicial As Integer, ByVal filaInicialSpecified As Boolean)
            Me.ConsultarComprobantesAsync(usuario, password, fechaInicial, fechaInicialSpecified, fechaFinal, fechaFinalSpecified, filaInicial, filaInicialSpecified, Nothing)
        End Sub
        
        Public Overloads Sub ConsultarComprobantesAsync(ByVal usuario As String, ByVal password As String, ByVal fechaInicial As Date, ByVal fechaInicialSpecified As Boolean, ByVal fechaFinal As Date, ByVal fechaFinalSpecified As Boolean, ByVal filaInicial As Integer, ByVal filaInicialSpecified As Boolean, ByVal userState As Object)
            If (Me.ConsultarComprobantesOperationCompleted Is Nothing) Then
                Me.ConsultarComprobantesOperationCompleted = AddressOf Me.OnConsultarComprobantesOperationCompleted
            End If
            ' The eight-value array matches the blocking method position for position, flags
            ' included. InvokeAsync applies the same Specified rules because it reads that
            ' method's parameters.
            Me.InvokeAsync("ConsultarComprobantes", New Object() {usuario, password, fechaInicial, fechaInicialSpecified, fechaFinal, fechaFinalSpecified, filaInicial, filaInicialSpecified}, Me.ConsultarComprobantesOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultarComprobantesOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsultarComprobantesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConsultarComprobantesCompleted(Me, New ConsultarComprobantesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The value to check goes as the third element, spelled rfc in lower case. Other
        ''' operations spell their RFC parameters differently, and each request uses its own
        ''' spelling.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ValidarRFC", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ValidarRFC(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal rfc As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaValidacionRFC
            ' RespuestaValidacionRFC is used by no other operation in the class.
            Dim results() As Object = Me.Invoke("ValidarRFC", New Object() {usuario, password, rfc})
            Return CType(results(0),RespuestaValidacionRFC)
        End Function
        
        Public Overloads Sub ValidarRFCAsync(ByVal usuario As String, ByVal password As String, ByVal rfc As String)
            Me.ValidarRFCAsync(usuario, password, rfc, Nothing)
        End Sub
        
        Public Overloads Sub ValidarRFCAsync(ByVal usuario As String, ByVal password As String, ByVal rfc As String, ByVal userState As Object)
            If (Me.ValidarRFCOperationCompleted Is Nothing) Then
                Me.ValidarRFCOperationCompleted = AddressOf Me.OnValidarRFCOperationCompleted
            End If
            Me.InvokeAsync("ValidarRFC", New Object() {usuario, password, rfc}, Me.ValidarRFCOperationCompleted, userState)
        End Sub
        
        Private Sub OnValidarRFCOperationCompleted(ByVal arg As Object)
            If (Not (Me.ValidarRFCCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ValidarRFCCompleted(Me, New ValidarRFCCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The third element is rFCReceptor. ProcesarAceptacionRechazo takes a parameter of the
        ''' same name in the same position.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ObtenerPeticionesPendientesCancelacion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerPeticionesPendientesCancelacion(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal rFCReceptor As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaPeticionesPendientes
            ' Three values. The result type RespuestaPeticionesPendientes belongs to this
            ' operation alone.
            Dim results() As Object = Me.Invoke("ObtenerPeticionesPendientesCancelacion", New Object() {usuario, password, rFCReceptor})
            Return CType(results(0),RespuestaPeticionesPendientes)
        End Function
        
        Public Overloads Sub ObtenerPeticionesPendientesCancelacionAsync(ByVal usuario As String, ByVal password As String, ByVal rFCReceptor As String)
            Me.ObtenerPeticionesPendientesCancelacionAsync(usuario, password, rFCReceptor, Nothing)
        End Sub
        
        Public Overloads Sub ObtenerPeticionesPendientesCancelacionAsync(ByVal usuario As String, ByVal password As String, ByVal rFCReceptor As String, ByVal userState As Object)
            If (Me.ObtenerPeticionesPendientesCancelacionOperationCompleted Is Nothing) Then
                Me.ObtenerPeticionesPendientesCancelacionOperationCompleted = AddressOf Me.OnObtenerPeticionesPendientesCancelacionOperationCompleted
            End If
            Me.InvokeAsync("ObtenerPeticionesPendientesCancelacion", New Object() {usuario, password, rFCReceptor}, Me.ObtenerPeticionesPendientesCancelacionOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerPeticionesPendientesCancelacionOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerPeticionesPendientesCancelacionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenerPeticionesPendientesCancelacionCompleted(Me, New ObtenerPeticionesPendientesCancelacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' uUIDs is an array of UUIDProcesarRespuesta objects whose items take the same
        ''' data-contract namespace as the DetalleCFDICancelacion items in CancelarCFDI.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ProcesarAceptacionRechazo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProcesarAceptacionRechazo(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal rFCReceptor As String, <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")> ByVal uUIDs() As UUIDProcesarRespuesta, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal clavePrivada_Base64 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordClavePrivada As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaAceptacionRechazo
            ' Six values in the same positions as CancelarCFDI, with rFCReceptor and uUIDs in
            ' place of rFCEmisor and listaCFDI. The last two strings keep the same names and
            ' positions.
            Dim results() As Object = Me.Invoke("ProcesarAceptacionRechazo", New Object() {usuario, password, rFCReceptor, uUIDs, clavePrivada_Base64, passwordClavePrivada})
            Return CType(results(0),RespuestaAceptacionRechazo)
        End Function
        
        Public Overloads Sub ProcesarAceptacionRechazoAsync(ByVal usuario As String, ByVal password As String, ByVal rFCReceptor As String, ByVal uUIDs() As UUIDProcesarRespuesta, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String)
            Me.ProcesarAceptacionRechazoAsync(usuario, password, rFCReceptor, uUIDs, clavePrivada_Base64, passwordClavePrivada, Nothing)
        End Sub
        
        Public Overloads Sub ProcesarAceptacionRechazoAsync(ByVal usuario As String, ByVal password As String, ByVal rFCReceptor As String, ByVal uUIDs() As UUIDProcesarRespuesta, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String, ByVal userState As Object)
            If (Me.ProcesarAceptacionRechazoOperationCompleted Is Nothing) Then
                Me.ProcesarAceptacionRechazoOperationCompleted = AddressOf Me.OnProcesarAceptacionRechazoOperationCompleted
            End If
            ' Same six-value array as the blocking call. A Nothing uUIDs is sent as a nil element
            ' because the array attribute is nullable.
            Me.InvokeAsync("ProcesarAceptacionRechazo", New Object() {usuario, password, rFCReceptor, uUIDs, clavePrivada_Base64, passwordClavePrivada}, Me.ProcesarAceptacionRechazoOperationCompleted, userState)
        End Sub
        
        Private Sub OnProcesarAceptacionRechazoOperationCompleted(ByVal arg As Object)
            If (Not (Me.ProcesarAceptacionRechazoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProcesarAceptacionRechazoCompleted(Me, New ProcesarAceptacionRechazoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameter list, array item namespace and return type as CancelarCFDI. The SOAP
        ''' action and the name passed to Invoke are what tell the two calls apart.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/CancelarCFDIConValidacion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CancelarCFDIConValidacion(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal rFCEmisor As String, <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")> ByVal listaCFDI() As DetalleCFDICancelacion, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal clavePrivada_Base64 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordClavePrivada As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaCancelacion
            Dim results() As Object = Me.Invoke("CancelarCFDIConValidacion", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada})
            Return CType(results(0),RespuestaCancelacion)
        End Function
        
        Public Overloads Sub CancelarCFDIConValidacionAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As DetalleCFDICancelacion, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String)
            Me.CancelarCFDIConValidacionAsync(usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada, Nothing)
        End Sub
        
        Public Overloads Sub CancelarCFDIConValidacionAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As DetalleCFDICancelacion, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String, ByVal userState As Object)
            If (Me.CancelarCFDIConValidacionOperationCompleted Is Nothing) Then
                Me.CancelarCFDIConValidacionOperationCompleted = AddressOf Me.OnCancelarCFDIConValidacionOperationCompleted
            End If
            ' Passes the name CancelarCFDIConValidacion, so metadata comes from the method above
            ' and not from CancelarCFDI, even though both would serialize the same argument types.
            Me.InvokeAsync("CancelarCFDIConValidacion", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada}, Me.CancelarCFDIConValidacionOperationCompleted, userState)
        End Sub
        
        Private Sub OnCancelarCFDIConValidacionOperationCompleted(ByVal arg As Object)
            If (Not (Me.CancelarCFDIConValidacionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CancelarCFDIConValidacionCompleted(Me, New CancelarCFDIConValidacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Seven string parameters, the longest request in the class. UUID, RFCReceptor and
        ''' RFCEmisor keep their capital letters, and those exact spellings become the element
        ''' names.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarComprobantesRelacionados", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarComprobantesRelacionados(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal UUID As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal RFCReceptor As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal RFCEmisor As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal pfxReceptorBase64 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwdPfx As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaRelacionados
            ' RFCReceptor comes before RFCEmisor. All seven values are strings, so a swapped pair
            ' still compiles but sends each value under the other's element name.
            Dim results() As Object = Me.Invoke("ConsultarComprobantesRelacionados", New Object() {usuario, password, UUID, RFCReceptor, RFCEmisor, pfxReceptorBase64, passwdPfx})
            Return CType(results(0),RespuestaRelacionados)
        End Function
        
        Public Overloads Sub ConsultarComprobantesRelacionadosAsync(ByVal usuario As String, ByVal password As String, ByVal UUID As String, ByVal RFCReceptor As String, ByVal RFCEmisor As String, ByVal pfxReceptorBase64 As String, ByVal passwdPfx As String)
            ' The eight-argument form: the seven request values plus Nothing for userState.
            Me.ConsultarComprobantesRelacionadosAsync(usuario, password, UUID, RFCReceptor, RFCEmisor, pfxReceptorBase64, passwdPfx, Nothing)
        End Sub
        
        Public Overloads Sub ConsultarComprobantesRelacionadosAsync(ByVal usuario As String, ByVal password As String, ByVal UUID As String, ByVal RFCReceptor As String, ByVal RFCEmisor As String, ByVal pfxReceptorBase64 As String, ByVal passwdPfx As String, ByVal userState As Object)
            If (Me.ConsultarComprobantesRelacionadosOperationCompleted Is Nothing) Then
                Me.ConsultarComprobantesRelacionadosOperationCompleted = AddressOf Me.OnConsultarComprobantesRelacionadosOperationCompleted
            End If
            ' This array must stay identical to the blocking call's. Any change to the signature
            ' above has to be repeated here and in both Async overloads.
            Me.InvokeAsync("ConsultarComprobantesRelacionados", New Object() {usuario, password, UUID, RFCReceptor, RFCEmisor, pfxReceptorBase64, passwdPfx}, Me.ConsultarComprobantesRelacionadosOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultarComprobantesRelacionadosOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsultarComprobantesRelacionadosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Like the other completion handlers, this one only raises the event; all handling
                ' of the result lives in subscribers.
                RaiseEvent ConsultarComprobantesRelacionadosCompleted(Me, New ConsultarComprobantesRelacionadosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending call that was started with this userState; its completion event then
        ''' reports Cancelled as True. Shadows only re-exposes the base method with the same
        ''' behavior.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Calls started through the short overloads carry Nothing as their userState, so this
            ' method has no distinct object by which to name any one of them.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether a URL names this machine as localhost on a port of 1024 or above. The
        ''' constructor uses it to turn default credentials on, and the Url setter uses it on both
        ''' the old and the new URL to decide when to turn them off.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' An unset URL counts as not local, so the Url setter's first test fails for it
                ' and no reset can happen on that assignment.
                Return false
            End If
            ' The Uri constructor throws UriFormatException for a relative or malformed string, so
            ' callers of this helper get that exception rather than false.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' Both conditions held, so the URL is treated as a local service.
                Return true
            End If
            ' Any other host, or localhost below port 1024, is treated as remote.
            Return false
        End Function
    End Class
    
End Namespace
