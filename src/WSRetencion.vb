' Exposes each operation of a remote SOAP service as a typed method on one client class built on
' SoapHttpClientProtocol, which handles the XML serialization and HTTP transport. Each of the
' twelve operations takes usuario and password first and can be reached three ways: a blocking
' call through Invoke, a Begin/End pair through BeginInvoke and EndInvoke, and an event-based
' ...Async overload through InvokeAsync. On every path the arguments are packed into an Object
' array in parameter order, and the reply comes back as an Object array whose first element is
' cast to the response type. The event path also uses per-operation state: a lazily created
' SendOrPostCallback field and a public Completed event, linked by a private
' On...OperationCompleted handler. The endpoint address is supplied only through the constructor.
Option Strict On
Option Explicit On



''' <summary>
''' The binding attribute gives the SOAP binding name and namespace that the service contract uses.
''' DebuggerStepThrough makes the debugger step over these members instead of into them.
''' DesignerCategory("code") makes the IDE open the class as code rather than in a designer surface.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.33440"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="soapHttpEndpointHttp", [Namespace]:="http://tempuri.org/")>  _
Public Class WSRetencion
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Callback handed to InvokeAsync for TimbrarRetencion calls. It stays Nothing until the first
    ''' TimbrarRetencionAsync call creates it, and is then reused for every later call, so only one
    ''' delegate is ever allocated per operation and client instance.
    ''' </summary>
    Private TimbrarRetencionOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Follows the same lazy-creation rule as the field above, but only for the
    ''' TimbrarRetencionTest operation.
    ''' </summary>
    Private TimbrarRetencionTestOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion callback for CancelarRetencionesAsync, created on first use and kept for the life
    ''' of this client.
    ''' </summary>
    Private CancelarRetencionesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CancelarUnaRetencionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ObtenerPDFRetencionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ObtenerAcuseEnvioRetencionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ObtenerAcuseCancelacionRetencionOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' This field and the remaining callback fields each serve exactly one operation. Sharing a
    ''' field between operations would route completions to the wrong handler and raise the wrong
    ''' Completed event.
    ''' </summary>
    Private ObtenerSeguimientoCancelacionRetencionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ConsultarComplementoTimbreRetencionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ConsultarTimbreRetencionPorReferenciaOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ConsultarCreditosRetencionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ConsultarComprobantesRetencionOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' The class has no default endpoint, so this constructor is the only place the target address
    ''' is set. Every call on the instance goes to this URL unless the caller later changes the
    ''' inherited Url property.
    ''' </summary>
    Public Sub New(ByVal URL As String)
        ' Runs the base SoapHttpClientProtocol constructor, which reads the SOAP method attributes
        ' on this class. Invoke and InvokeAsync rely on that metadata to find each operation by
        ' name.
        MyBase.New
        ' The parameter is named URL and the inherited property is Url. Visual Basic is
        ' case-insensitive, so Me.Url is required here to reach the property and not the
        ' parameter.
        Me.Url = URL
    End Sub
    
    ''' <summary>
    ''' Raised only when a TimbrarRetencionAsync call finishes. Blocking calls and Begin/End calls
    ''' never raise it. Visual Basic backs this event with a hidden TimbrarRetencionCompletedEvent
    ''' field, which the completion handler reads to find out whether anyone has subscribed.
    ''' </summary>
    Public Event TimbrarRetencionCompleted As TimbrarRetencionCompletedEventHandler
    
    ''' <summary>
    ''' Completion event for TimbrarRetencionTestAsync calls. Each event in this class belongs to
    ''' exactly one operation and is raised from that operation's On...OperationCompleted handler.
    ''' </summary>
    Public Event TimbrarRetencionTestCompleted As TimbrarRetencionTestCompletedEventHandler
    
    ''' <summary>
    ''' Raised after CancelarRetencionesAsync completes, with the call's results, error,
    ''' cancellation flag and userState passed through unchanged.
    ''' </summary>
    Public Event CancelarRetencionesCompleted As CancelarRetencionesCompletedEventHandler
    
    Public Event CancelarUnaRetencionCompleted As CancelarUnaRetencionCompletedEventHandler
    
    Public Event ObtenerPDFRetencionCompleted As ObtenerPDFRetencionCompletedEventHandler
    
    Public Event ObtenerAcuseEnvioRetencionCompleted As ObtenerAcuseEnvioRetencionCompletedEventHandler
    
    Public Event ObtenerAcuseCancelacionRetencionCompleted As ObtenerAcuseCancelacionRetencionCompletedEventHandler
    
    Public Event ObtenerSeguimientoCancelacionRetencionCompleted As ObtenerSeguimientoCancelacionRetencionCompletedEventHandler
    
    Public Event ConsultarComplementoTimbreRetencionCompleted As ConsultarComplementoTimbreRetencionCompletedEventHandler
    
    Public Event ConsultarTimbreRetencionPorReferenciaCompleted As ConsultarTimbreRetencionPorReferenciaCompletedEventHandler
    
    Public Event ConsultarCreditosRetencionCompleted As ConsultarCreditosRetencionCompletedEventHandler
    
    ''' <summary>
    ''' Raised when ConsultarComprobantesRetencionAsync completes. If no handler is attached at that
    ''' moment, the reply is dropped.
    ''' </summary>
    Public Event ConsultarComprobantesRetencionCompleted As ConsultarComprobantesRetencionCompletedEventHandler
    
    ''' <summary>
    ''' SOAP document/literal operation with wrapped parameters. The four arguments travel as child
    ''' elements of a TimbrarRetencion wrapper in the stated request namespace, and the first string
    ''' is sent as the SOAPAction header. IsNullable:=true on each parameter means a Nothing string
    ''' is written as an explicit nil element rather than left out.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSRetencion/TimbrarRetencion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function TimbrarRetencion(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal cadenaXML As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal referencia As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaRetencion
        ' Invoke looks up the operation's metadata by the name "TimbrarRetencion", so this string
        ' must match the method name exactly. The array must list the values in declared parameter
        ' order, because the serializer pairs them with parameters by position. Swapping cadenaXML
        ' and referencia, for example, would send each value under the other's element name. A
        ' SOAP fault from the server surfaces here as an exception.
        Dim results() As Object = Me.Invoke("TimbrarRetencion", New Object() {usuario, password, cadenaXML, referencia})
        ' Element 0 of the reply array holds the deserialized return value. With Option Strict On,
        ' the explicit CType is required to turn it from Object into RespuestaRetencion.
        Return CType(results(0),RespuestaRetencion)
    End Function
    
    ''' <summary>
    ''' Starts the same request without blocking and returns at once. The callback runs when the
    ''' reply arrives, and asyncState comes back to it through the returned IAsyncResult. The
    ''' matching EndTimbrarRetencion call is what retrieves the result.
    ''' </summary>
    Public Function BeginTimbrarRetencion(ByVal usuario As String, ByVal password As String, ByVal cadenaXML As String, ByVal referencia As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("TimbrarRetencion", New Object() {usuario, password, cadenaXML, referencia}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Must receive the IAsyncResult returned by BeginTimbrarRetencion. EndInvoke waits if the call
    ''' is still running and rethrows any failure from the request, so errors on this path appear
    ''' here and not in Begin.
    ''' </summary>
    Public Function EndTimbrarRetencion(ByVal asyncResult As System.IAsyncResult) As RespuestaRetencion
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),RespuestaRetencion)
    End Function
    
    ''' <summary>
    ''' Convenience overload that passes Nothing as userState. Calls started this way cannot be told
    ''' apart from one another in the completion event, or targeted through CancelAsync.
    ''' </summary>
    Public Overloads Sub TimbrarRetencionAsync(ByVal usuario As String, ByVal password As String, ByVal cadenaXML As String, ByVal referencia As String)
        Me.TimbrarRetencionAsync(usuario, password, cadenaXML, referencia, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based entry point. The base class captures the caller's synchronization context, so
    ''' the completion callback runs back on that context, for example a UI thread, rather than on a
    ''' worker thread.
    ''' </summary>
    Public Overloads Sub TimbrarRetencionAsync(ByVal usuario As String, ByVal password As String, ByVal cadenaXML As String, ByVal referencia As String, ByVal userState As Object)
        ' Creates the callback delegate only on the first event-based call, so later calls reuse
        ' the cached field instead of allocating a new delegate each time.
        If (Me.TimbrarRetencionOperationCompleted Is Nothing) Then
            Me.TimbrarRetencionOperationCompleted = AddressOf Me.OnTimbrarRetencionOperationCompleted
        End If
        ' Passes the same four-element argument array as the blocking path, plus the cached
        ' callback and userState. The base class keeps the pending call under userState, which is
        ' how CancelAsync finds it.
        Me.InvokeAsync("TimbrarRetencion", New Object() {usuario, password, cadenaXML, referencia}, Me.TimbrarRetencionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives the base class's InvokeCompletedEventArgs as a plain Object, the shape that
    ''' SendOrPostCallback requires, and turns it into the operation-specific event arguments.
    ''' </summary>
    Private Sub OnTimbrarRetencionOperationCompleted(ByVal arg As Object)
        ' Skips the work when no handler is attached. A finished call with no subscriber therefore
        ' has no effect, including any error it carried, which is then never reported.
        If (Not (Me.TimbrarRetencionCompletedEvent) Is Nothing) Then
            ' The cast cannot fail for calls started through TimbrarRetencionAsync, because
            ' InvokeAsync always hands this callback an InvokeCompletedEventArgs.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Copies the raw results array, the error, the cancellation flag and the caller's
            ' userState into the typed args, so handlers can match the completion to the call that
            ' started it.
            RaiseEvent TimbrarRetencionCompleted(Me, New TimbrarRetencionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same request shape and response type as TimbrarRetencion, but sent under a separate
    ''' SOAPAction and wrapper element, so the server treats it as a distinct operation.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSRetencion/TimbrarRetencionTest", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function TimbrarRetencionTest(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal cadenaXML As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal referencia As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaRetencion
        ' The operation name string must stay "TimbrarRetencionTest". Reusing "TimbrarRetencion"
        ' here would make the serializer describe the request with the other method's metadata.
        Dim results() As Object = Me.Invoke("TimbrarRetencionTest", New Object() {usuario, password, cadenaXML, referencia})
        ' Returns RespuestaRetencion from slot 0 of the reply, exactly like the non-test
        ' operation.
        Return CType(results(0),RespuestaRetencion)
    End Function
    
    ''' <summary>
    ''' Begin half of the Begin/End pair for the test operation. Pair it with
    ''' EndTimbrarRetencionTest, not EndTimbrarRetencion, so the result is cast to the expected type
    ''' for this call.
    ''' </summary>
    Public Function BeginTimbrarRetencionTest(ByVal usuario As String, ByVal password As String, ByVal cadenaXML As String, ByVal referencia As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("TimbrarRetencionTest", New Object() {usuario, password, cadenaXML, referencia}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Blocks until the BeginTimbrarRetencionTest call finishes, then returns its
    ''' RespuestaRetencion or rethrows its error.
    ''' </summary>
    Public Function EndTimbrarRetencionTest(ByVal asyncResult As System.IAsyncResult) As RespuestaRetencion
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),RespuestaRetencion)
    End Function
    
    ''' <summary>
    ''' Starts the test operation with no userState, then hands off to the full overload below.
    ''' </summary>
    Public Overloads Sub TimbrarRetencionTestAsync(ByVal usuario As String, ByVal password As String, ByVal cadenaXML As String, ByVal referencia As String)
        Me.TimbrarRetencionTestAsync(usuario, password, cadenaXML, referencia, Nothing)
    End Sub
    
    ''' <summary>
    ''' Raises TimbrarRetencionTestCompleted when finished, using its own cached callback so test
    ''' and non-test completions never share a handler.
    ''' </summary>
    Public Overloads Sub TimbrarRetencionTestAsync(ByVal usuario As String, ByVal password As String, ByVal cadenaXML As String, ByVal referencia As String, ByVal userState As Object)
        If (Me.TimbrarRetencionTestOperationCompleted Is Nothing) Then
            Me.TimbrarRetencionTestOperationCompleted = AddressOf Me.OnTimbrarRetencionTestOperationCompleted
        End If
        Me.InvokeAsync("TimbrarRetencionTest", New Object() {usuario, password, cadenaXML, referencia}, Me.TimbrarRetencionTestOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Converts the base completion data into TimbrarRetencionTestCompletedEventArgs. It runs only
    ''' when at least one handler is subscribed.
    ''' </summary>
    Private Sub OnTimbrarRetencionTestOperationCompleted(ByVal arg As Object)
        If (Not (Me.TimbrarRetencionTestCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent TimbrarRetencionTestCompleted(Me, New TimbrarRetencionTestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Differs from the stamping calls in that listaCFDI is sent as an XML array. The array element
    ''' itself may be nil, and each string item is written in the serialization-arrays namespace
    ''' named in XmlArrayItemAttribute, which the service contract expects for string lists.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSRetencion/CancelarRetenciones", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CancelarRetenciones(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal rFCEmisor As String, <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.microsoft.com/2003/10/Serialization/Arrays")> ByVal listaCFDI() As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal clavePrivada_Base64 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordClavePrivada As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaCancelacion
        ' Six arguments in declared order: credentials, rFCEmisor, the listaCFDI array,
        ' clavePrivada_Base64 and passwordClavePrivada. The array is placed into the Object array
        ' as a single element, not spread out, so the server receives one list parameter. An empty
        ' array produces an empty list element, and Nothing produces a nil element.
        Dim results() As Object = Me.Invoke("CancelarRetenciones", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada})
        ' Cancellation operations reply with RespuestaCancelacion rather than RespuestaRetencion.
        ' Casting slot 0 to any other type would throw InvalidCastException.
        Return CType(results(0),RespuestaCancelacion)
    End Function
    
    ''' <summary>
    ''' Non-blocking form of CancelarRetenciones. The listaCFDI array is captured by reference in
    ''' the argument array, so changing it before serialization actually happens could change what
    ''' is sent.
    ''' </summary>
    Public Function BeginCancelarRetenciones(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As String, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("CancelarRetenciones", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Completes a BeginCancelarRetenciones call and returns its RespuestaCancelacion, rethrowing
    ''' any transport or SOAP failure.
    ''' </summary>
    Public Function EndCancelarRetenciones(ByVal asyncResult As System.IAsyncResult) As RespuestaCancelacion
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),RespuestaCancelacion)
    End Function
    
    ''' <summary>
    ''' Starts CancelarRetenciones on the event path without a userState.
    ''' </summary>
    Public Overloads Sub CancelarRetencionesAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As String, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String)
        Me.CancelarRetencionesAsync(usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based cancellation of a list. Completion arrives through CancelarRetencionesCompleted
    ''' on the caller's captured context.
    ''' </summary>
    Public Overloads Sub CancelarRetencionesAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As String, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String, ByVal userState As Object)
        If (Me.CancelarRetencionesOperationCompleted Is Nothing) Then
            Me.CancelarRetencionesOperationCompleted = AddressOf Me.OnCancelarRetencionesOperationCompleted
        End If
        ' Same six-slot argument array as the blocking form, so both paths serialize identical
        ' requests.
        Me.InvokeAsync("CancelarRetenciones", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada}, Me.CancelarRetencionesOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises CancelarRetencionesCompleted only if handlers exist. The typed args it builds carry
    ''' the results array, from which the RespuestaCancelacion is read.
    ''' </summary>
    Private Sub OnCancelarRetencionesOperationCompleted(ByVal arg As Object)
        If (Not (Me.CancelarRetencionesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CancelarRetencionesCompleted(Me, New CancelarRetencionesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Single-item counterpart of CancelarRetenciones. The one uuid is sent as a plain nullable
    ''' string element instead of an array, while the remaining parameters and the response type are
    ''' the same.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSRetencion/CancelarUnaRetencion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CancelarUnaRetencion(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal rFCEmisor As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uuid As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal clavePrivada_Base64 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordClavePrivada As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaCancelacion
        ' Argument order is usuario, password, rFCEmisor, uuid, clavePrivada_Base64,
        ' passwordClavePrivada. Putting uuid in the position of the private-key string, for
        ' example, would send it under the wrong element name.
        Dim results() As Object = Me.Invoke("CancelarUnaRetencion", New Object() {usuario, password, rFCEmisor, uuid, clavePrivada_Base64, passwordClavePrivada})
        ' Returns the same RespuestaCancelacion type as the list version, taken from slot 0.
        Return CType(results(0),RespuestaCancelacion)
    End Function
    
    ''' <summary>
    ''' Begin half for a single cancellation. The six operation arguments come first, then the
    ''' callback and its state.
    ''' </summary>
    Public Function BeginCancelarUnaRetencion(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal uuid As String, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("CancelarUnaRetencion", New Object() {usuario, password, rFCEmisor, uuid, clavePrivada_Base64, passwordClavePrivada}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Waits for and returns the single-cancellation result started by BeginCancelarUnaRetencion.
    ''' </summary>
    Public Function EndCancelarUnaRetencion(ByVal asyncResult As System.IAsyncResult) As RespuestaCancelacion
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),RespuestaCancelacion)
    End Function
    
    ''' <summary>
    ''' No-userState overload for the single cancellation event path.
    ''' </summary>
    Public Overloads Sub CancelarUnaRetencionAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal uuid As String, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String)
        Me.CancelarUnaRetencionAsync(usuario, password, rFCEmisor, uuid, clavePrivada_Base64, passwordClavePrivada, Nothing)
    End Sub
    
    ''' <summary>
    ''' Caches its own callback in CancelarUnaRetencionOperationCompleted, then starts the call with
    ''' the same argument order as the blocking method.
    ''' </summary>
    Public Overloads Sub CancelarUnaRetencionAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal uuid As String, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String, ByVal userState As Object)
        If (Me.CancelarUnaRetencionOperationCompleted Is Nothing) Then
            Me.CancelarUnaRetencionOperationCompleted = AddressOf Me.OnCancelarUnaRetencionOperationCompleted
        End If
        Me.InvokeAsync("CancelarUnaRetencion", New Object() {usuario, password, rFCEmisor, uuid, clavePrivada_Base64, passwordClavePrivada}, Me.CancelarUnaRetencionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises CancelarUnaRetencionCompleted with the base completion data, when at least one
    ''' handler is subscribed.
    ''' </summary>
    Private Sub OnCancelarUnaRetencionOperationCompleted(ByVal arg As Object)
        If (Not (Me.CancelarUnaRetencionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CancelarUnaRetencionCompleted(Me, New CancelarUnaRetencionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes a uUID and LogoBase64 and returns a RespuestaRetencion. LogoBase64 is sent as a
    ''' nullable string like the other text parameters, so passing Nothing sends a nil element
    ''' rather than leaving it out.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSRetencion/ObtenerPDFRetencion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ObtenerPDFRetencion(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uUID As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal LogoBase64 As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaRetencion
        ' The four values must stay in the order usuario, password, uUID, LogoBase64 to line up
        ' with the declared parameters.
        Dim results() As Object = Me.Invoke("ObtenerPDFRetencion", New Object() {usuario, password, uUID, LogoBase64})
        Return CType(results(0),RespuestaRetencion)
    End Function
    
    ''' <summary>
    ''' Asynchronous start of ObtenerPDFRetencion. The result is collected with
    ''' EndObtenerPDFRetencion.
    ''' </summary>
    Public Function BeginObtenerPDFRetencion(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal LogoBase64 As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ObtenerPDFRetencion", New Object() {usuario, password, uUID, LogoBase64}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the RespuestaRetencion from the finished ObtenerPDFRetencion call, or rethrows its
    ''' failure.
    ''' </summary>
    Public Function EndObtenerPDFRetencion(ByVal asyncResult As System.IAsyncResult) As RespuestaRetencion
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),RespuestaRetencion)
    End Function
    
    Public Overloads Sub ObtenerPDFRetencionAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal LogoBase64 As String)
        Me.ObtenerPDFRetencionAsync(usuario, password, uUID, LogoBase64, Nothing)
    End Sub
    
    ''' <summary>
    ''' Starts ObtenerPDFRetencion on the event path. The reply is delivered through
    ''' ObtenerPDFRetencionCompleted.
    ''' </summary>
    Public Overloads Sub ObtenerPDFRetencionAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal LogoBase64 As String, ByVal userState As Object)
        If (Me.ObtenerPDFRetencionOperationCompleted Is Nothing) Then
            Me.ObtenerPDFRetencionOperationCompleted = AddressOf Me.OnObtenerPDFRetencionOperationCompleted
        End If
        Me.InvokeAsync("ObtenerPDFRetencion", New Object() {usuario, password, uUID, LogoBase64}, Me.ObtenerPDFRetencionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Forwards the finished call's data as ObtenerPDFRetencionCompletedEventArgs, if any handler
    ''' is attached.
    ''' </summary>
    Private Sub OnObtenerPDFRetencionOperationCompleted(ByVal arg As Object)
        If (Not (Me.ObtenerPDFRetencionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ObtenerPDFRetencionCompleted(Me, New ObtenerPDFRetencionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Three-argument lookup by uUID. It shares the RespuestaRetencion reply type with the stamping
    ''' calls, so callers read the outcome through the same type.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSRetencion/ObtenerAcuseEnvioRetencion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ObtenerAcuseEnvioRetencion(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uUID As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaRetencion
        ' Packs just credentials and uUID. Adding a parameter to the method signature would also
        ' require adding it to this array in the same position.
        Dim results() As Object = Me.Invoke("ObtenerAcuseEnvioRetencion", New Object() {usuario, password, uUID})
        Return CType(results(0),RespuestaRetencion)
    End Function
    
    ''' <summary>
    ''' Begin half of ObtenerAcuseEnvioRetencion. It takes the three operation arguments, then the
    ''' callback and state.
    ''' </summary>
    Public Function BeginObtenerAcuseEnvioRetencion(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ObtenerAcuseEnvioRetencion", New Object() {usuario, password, uUID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Ends the ObtenerAcuseEnvioRetencion call and casts slot 0 to RespuestaRetencion.
    ''' </summary>
    Public Function EndObtenerAcuseEnvioRetencion(ByVal asyncResult As System.IAsyncResult) As RespuestaRetencion
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),RespuestaRetencion)
    End Function
    
    Public Overloads Sub ObtenerAcuseEnvioRetencionAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String)
        Me.ObtenerAcuseEnvioRetencionAsync(usuario, password, uUID, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based ObtenerAcuseEnvioRetencion. It lazily creates its callback, then passes the
    ''' three-element argument array to InvokeAsync.
    ''' </summary>
    Public Overloads Sub ObtenerAcuseEnvioRetencionAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal userState As Object)
        If (Me.ObtenerAcuseEnvioRetencionOperationCompleted Is Nothing) Then
            Me.ObtenerAcuseEnvioRetencionOperationCompleted = AddressOf Me.OnObtenerAcuseEnvioRetencionOperationCompleted
        End If
        Me.InvokeAsync("ObtenerAcuseEnvioRetencion", New Object() {usuario, password, uUID}, Me.ObtenerAcuseEnvioRetencionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises ObtenerAcuseEnvioRetencionCompleted when a handler is present. Otherwise the
    ''' completion is ignored.
    ''' </summary>
    Private Sub OnObtenerAcuseEnvioRetencionOperationCompleted(ByVal arg As Object)
        If (Not (Me.ObtenerAcuseEnvioRetencionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ObtenerAcuseEnvioRetencionCompleted(Me, New ObtenerAcuseEnvioRetencionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same signature as ObtenerAcuseEnvioRetencion but a different SOAPAction and wrapper name.
    ''' Only the operation name decides which server operation runs.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSRetencion/ObtenerAcuseCancelacionRetencion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ObtenerAcuseCancelacionRetencion(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uUID As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaRetencion
        ' Uses the operation name "ObtenerAcuseCancelacionRetencion"; the arguments are the same
        ' three as the preceding acuse call.
        Dim results() As Object = Me.Invoke("ObtenerAcuseCancelacionRetencion", New Object() {usuario, password, uUID})
        Return CType(results(0),RespuestaRetencion)
    End Function
    
    ''' <summary>
    ''' Starts ObtenerAcuseCancelacionRetencion without blocking. Collect the result with the
    ''' matching End method.
    ''' </summary>
    Public Function BeginObtenerAcuseCancelacionRetencion(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ObtenerAcuseCancelacionRetencion", New Object() {usuario, password, uUID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the RespuestaRetencion for a completed ObtenerAcuseCancelacionRetencion call.
    ''' </summary>
    Public Function EndObtenerAcuseCancelacionRetencion(ByVal asyncResult As System.IAsyncResult) As RespuestaRetencion
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),RespuestaRetencion)
    End Function
    
    Public Overloads Sub ObtenerAcuseCancelacionRetencionAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String)
        Me.ObtenerAcuseCancelacionRetencionAsync(usuario, password, uUID, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-path start for ObtenerAcuseCancelacionRetencion, using its dedicated cached callback.
    ''' </summary>
    Public Overloads Sub ObtenerAcuseCancelacionRetencionAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal userState As Object)
        If (Me.ObtenerAcuseCancelacionRetencionOperationCompleted Is Nothing) Then
            Me.ObtenerAcuseCancelacionRetencionOperationCompleted = AddressOf Me.OnObtenerAcuseCancelacionRetencionOperationCompleted
        End If
        Me.InvokeAsync("ObtenerAcuseCancelacionRetencion", New Object() {usuario, password, uUID}, Me.ObtenerAcuseCancelacionRetencionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Builds ObtenerAcuseCancelacionRetencionCompletedEventArgs from the base args and raises the
    ''' event, if subscribed.
    ''' </summary>
    Private Sub OnObtenerAcuseCancelacionRetencionOperationCompleted(ByVal arg As Object)
        If (Not (Me.ObtenerAcuseCancelacionRetencionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ObtenerAcuseCancelacionRetencionCompleted(Me, New ObtenerAcuseCancelacionRetencionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Adds codigoSeguimiento after uUID. Both are nullable string elements inside the wrapped
    ''' request.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSRetencion/ObtenerSeguimientoCancelacionRetencion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ObtenerSeguimientoCancelacionRetencion(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uUID As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal codigoSeguimiento As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaRetencion
        ' Four arguments in the order usuario, password, uUID, codigoSeguimiento.
        Dim results() As Object = Me.Invoke("ObtenerSeguimientoCancelacionRetencion", New Object() {usuario, password, uUID, codigoSeguimiento})
        Return CType(results(0),RespuestaRetencion)
    End Function
    
    ''' <summary>
    ''' Begin half of ObtenerSeguimientoCancelacionRetencion. Pair it with
    ''' EndObtenerSeguimientoCancelacionRetencion.
    ''' </summary>
    Public Function BeginObtenerSeguimientoCancelacionRetencion(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal codigoSeguimiento As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ObtenerSeguimientoCancelacionRetencion", New Object() {usuario, password, uUID, codigoSeguimiento}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the tracking reply as RespuestaRetencion, or rethrows the error from the Begin call.
    ''' </summary>
    Public Function EndObtenerSeguimientoCancelacionRetencion(ByVal asyncResult As System.IAsyncResult) As RespuestaRetencion
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),RespuestaRetencion)
    End Function
    
    Public Overloads Sub ObtenerSeguimientoCancelacionRetencionAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal codigoSeguimiento As String)
        Me.ObtenerSeguimientoCancelacionRetencionAsync(usuario, password, uUID, codigoSeguimiento, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-path start for the tracking query. The outcome is reported through
    ''' ObtenerSeguimientoCancelacionRetencionCompleted.
    ''' </summary>
    Public Overloads Sub ObtenerSeguimientoCancelacionRetencionAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal codigoSeguimiento As String, ByVal userState As Object)
        If (Me.ObtenerSeguimientoCancelacionRetencionOperationCompleted Is Nothing) Then
            Me.ObtenerSeguimientoCancelacionRetencionOperationCompleted = AddressOf Me.OnObtenerSeguimientoCancelacionRetencionOperationCompleted
        End If
        Me.InvokeAsync("ObtenerSeguimientoCancelacionRetencion", New Object() {usuario, password, uUID, codigoSeguimiento}, Me.ObtenerSeguimientoCancelacionRetencionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises the tracking completion event with the base results, error, cancellation flag and
    ''' userState.
    ''' </summary>
    Private Sub OnObtenerSeguimientoCancelacionRetencionOperationCompleted(ByVal arg As Object)
        If (Not (Me.ObtenerSeguimientoCancelacionRetencionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ObtenerSeguimientoCancelacionRetencionCompleted(Me, New ObtenerSeguimientoCancelacionRetencionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' uUID-based query that also returns RespuestaRetencion. Its request shape is identical to the
    ''' two acuse operations; only the operation name differs.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSRetencion/ConsultarComplementoTimbreRetencion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ConsultarComplementoTimbreRetencion(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uUID As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaRetencion
        ' Sends credentials plus uUID under the ConsultarComplementoTimbreRetencion operation
        ' name.
        Dim results() As Object = Me.Invoke("ConsultarComplementoTimbreRetencion", New Object() {usuario, password, uUID})
        Return CType(results(0),RespuestaRetencion)
    End Function
    
    ''' <summary>
    ''' Begin half of ConsultarComplementoTimbreRetencion.
    ''' </summary>
    Public Function BeginConsultarComplementoTimbreRetencion(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ConsultarComplementoTimbreRetencion", New Object() {usuario, password, uUID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Ends ConsultarComplementoTimbreRetencion and returns slot 0 as RespuestaRetencion.
    ''' </summary>
    Public Function EndConsultarComplementoTimbreRetencion(ByVal asyncResult As System.IAsyncResult) As RespuestaRetencion
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),RespuestaRetencion)
    End Function
    
    Public Overloads Sub ConsultarComplementoTimbreRetencionAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String)
        Me.ConsultarComplementoTimbreRetencionAsync(usuario, password, uUID, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-path start, with its callback created once and cached in its own field.
    ''' </summary>
    Public Overloads Sub ConsultarComplementoTimbreRetencionAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal userState As Object)
        If (Me.ConsultarComplementoTimbreRetencionOperationCompleted Is Nothing) Then
            Me.ConsultarComplementoTimbreRetencionOperationCompleted = AddressOf Me.OnConsultarComplementoTimbreRetencionOperationCompleted
        End If
        Me.InvokeAsync("ConsultarComplementoTimbreRetencion", New Object() {usuario, password, uUID}, Me.ConsultarComplementoTimbreRetencionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Forwards completion data as ConsultarComplementoTimbreRetencionCompletedEventArgs when
    ''' handled.
    ''' </summary>
    Private Sub OnConsultarComplementoTimbreRetencionOperationCompleted(ByVal arg As Object)
        If (Not (Me.ConsultarComplementoTimbreRetencionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ConsultarComplementoTimbreRetencionCompleted(Me, New ConsultarComplementoTimbreRetencionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Looks up by referencia instead of uUID, using the same referencia parameter name that
    ''' TimbrarRetencion sends.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSRetencion/ConsultarTimbreRetencionPorReferencia", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ConsultarTimbreRetencionPorReferencia(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal referencia As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaRetencion
        ' Three-element argument array: usuario, password, referencia.
        Dim results() As Object = Me.Invoke("ConsultarTimbreRetencionPorReferencia", New Object() {usuario, password, referencia})
        Return CType(results(0),RespuestaRetencion)
    End Function
    
    ''' <summary>
    ''' Non-blocking form of the referencia lookup.
    ''' </summary>
    Public Function BeginConsultarTimbreRetencionPorReferencia(ByVal usuario As String, ByVal password As String, ByVal referencia As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ConsultarTimbreRetencionPorReferencia", New Object() {usuario, password, referencia}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the RespuestaRetencion from the finished referencia lookup.
    ''' </summary>
    Public Function EndConsultarTimbreRetencionPorReferencia(ByVal asyncResult As System.IAsyncResult) As RespuestaRetencion
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),RespuestaRetencion)
    End Function
    
    Public Overloads Sub ConsultarTimbreRetencionPorReferenciaAsync(ByVal usuario As String, ByVal password As String, ByVal referencia As String)
        Me.ConsultarTimbreRetencionPorReferenciaAsync(usuario, password, referencia, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-path referencia lookup. Completion is raised through
    ''' ConsultarTimbreRetencionPorReferenciaCompleted.
    ''' </summary>
    Public Overloads Sub ConsultarTimbreRetencionPorReferenciaAsync(ByVal usuario As String, ByVal password As String, ByVal referencia As String, ByVal userState As Object)
        If (Me.ConsultarTimbreRetencionPorReferenciaOperationCompleted Is Nothing) Then
            Me.ConsultarTimbreRetencionPorReferenciaOperationCompleted = AddressOf Me.OnConsultarTimbreRetencionPorReferenciaOperationCompleted
        End If
        Me.InvokeAsync("ConsultarTimbreRetencionPorReferencia", New Object() {usuario, password, referencia}, Me.ConsultarTimbreRetencionPorReferenciaOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises the referencia lookup's completion event when at least one handler is attached.
    ''' </summary>
    Private Sub OnConsultarTimbreRetencionPorReferenciaOperationCompleted(ByVal arg As Object)
        If (Not (Me.ConsultarTimbreRetencionPorReferenciaCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ConsultarTimbreRetencionPorReferenciaCompleted(Me, New ConsultarTimbreRetencionPorReferenciaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The only operation that takes just credentials. It returns RespuestaCreditos rather than one
    ''' of the other response types.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSRetencion/ConsultarCreditosRetencion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ConsultarCreditosRetencion(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaCreditos
        ' A two-element argument array; the wrapped request holds only usuario and password.
        Dim results() As Object = Me.Invoke("ConsultarCreditosRetencion", New Object() {usuario, password})
        ' Slot 0 is cast to RespuestaCreditos. A mismatch between this type and the server reply
        ' would fail at this cast.
        Return CType(results(0),RespuestaCreditos)
    End Function
    
    ''' <summary>
    ''' Begin half of the credentials-only query, so only the callback and state follow the two
    ''' strings.
    ''' </summary>
    Public Function BeginConsultarCreditosRetencion(ByVal usuario As String, ByVal password As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ConsultarCreditosRetencion", New Object() {usuario, password}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Ends ConsultarCreditosRetencion and returns its RespuestaCreditos.
    ''' </summary>
    Public Function EndConsultarCreditosRetencion(ByVal asyncResult As System.IAsyncResult) As RespuestaCreditos
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),RespuestaCreditos)
    End Function
    
    Public Overloads Sub ConsultarCreditosRetencionAsync(ByVal usuario As String, ByVal password As String)
        Me.ConsultarCreditosRetencionAsync(usuario, password, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-path credits query, reported through ConsultarCreditosRetencionCompleted.
    ''' </summary>
    Public Overloads Sub ConsultarCreditosRetencionAsync(ByVal usuario As String, ByVal password As String, ByVal userState As Object)
        If (Me.ConsultarCreditosRetencionOperationCompleted Is Nothing) Then
            Me.ConsultarCreditosRetencionOperationCompleted = AddressOf Me.OnConsultarCreditosRetencionOperationCompleted
        End If
        Me.InvokeAsync("ConsultarCreditosRetencion", New Object() {usuario, password}, Me.ConsultarCreditosRetencionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises the credits completion event with the base completion data, if handled.
    ''' </summary>
    Private Sub OnConsultarCreditosRetencionOperationCompleted(ByVal arg As Object)
        If (Not (Me.ConsultarCreditosRetencionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ConsultarCreditosRetencionCompleted(Me, New ConsultarCreditosRetencionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Date and Integer values cannot be Nothing, so each one has a companion ...Specified Boolean.
    ''' XmlIgnore keeps the flags themselves off the wire, while XmlSerializer uses each flag to
    ''' decide whether its value element is written. For example, fechaInicialSpecified False,
    ''' fechaFinalSpecified True and filaInicialSpecified True with filaInicial 0 sends only
    ''' fechaFinal and filaInicial 0.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSRetencion/ConsultarComprobantesRetencion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ConsultarComprobantesRetencion(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, ByVal fechaInicial As Date, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal fechaInicialSpecified As Boolean, ByVal fechaFinal As Date, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal fechaFinalSpecified As Boolean, ByVal filaInicial As Integer, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal filaInicialSpecified As Boolean) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaReporte
        ' Eight slots: the flags sit right after the values they govern and must keep those
        ' positions, because the serializer pairs each flag with its value by parameter name and
        ' order. Leaving a flag False silently drops that value from the request, even if the
        ' value is set.
        Dim results() As Object = Me.Invoke("ConsultarComprobantesRetencion", New Object() {usuario, password, fechaInicial, fechaInicialSpecified, fechaFinal, fechaFinalSpecified, filaInicial, filaInicialSpecified})
        ' Report queries reply with RespuestaReporte, the fourth response type used in this class.
        Return CType(results(0),RespuestaReporte)
    End Function
    
    ''' <summary>
    ''' Non-blocking form of the report query. The same ...Specified rules decide which dates and
    ''' row number are sent.
    ''' </summary>
    Public Function BeginConsultarComprobantesRetencion(ByVal usuario As String, ByVal password As String, ByVal fechaInicial As Date, ByVal fechaInicialSpecified As Boolean, ByVal fechaFinal As Date, ByVal fechaFinalSpecified As Boolean, ByVal filaInicial As Integer, ByVal filaInicialSpecified As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ConsultarComprobantesRetencion", New Object() {usuario, password, fechaInicial, fechaInicialSpecified, fechaFinal, fechaFinalSpecified, filaInicial, filaInicialSpecified}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Ends the report query and returns slot 0 as RespuestaReporte.
    ''' </summary>
    Public Function EndConsultarComprobantesRetencion(ByVal asyncResult As System.IAsyncResult) As RespuestaReporte
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),RespuestaReporte)
    End Function
    
    ''' <summary>
    ''' Report query on the event path without a userState. All three values and their flags must
    ''' still be supplied.
    ''' </summary>
    Public Overloads Sub ConsultarComprobantesRetencionAsync(ByVal usuario As String, ByVal password As String, ByVal fechaInicial As Date, ByVal fechaInicialSpecified As Boolean, ByVal fechaFinal As Date, ByVal fechaFinalSpecified As Boolean, ByVal filaInicial As Integer, ByVal filaInicialSpecified As Boolean)
        Me.ConsultarComprobantesRetencionAsync(usuario, password, fechaInicial, fechaInicialSpecified, fechaFinal, fechaFinalSpecified, filaInicial, filaInicialSpecified, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-path report query. It builds the same eight-slot array as the blocking form, so both
    ''' serialize identical requests.
    ''' </summary>
    Public Overloads Sub ConsultarComprobantesRetencionAsync(ByVal usuario As String, ByVal password As String, ByVal fechaInicial As Date, ByVal fechaInicialSpecified As Boolean, ByVal fechaFinal As Date, ByVal fechaFinalSpecified As Boolean, ByVal filaInicial As Integer, ByVal filaInicialSpecified As Boolean, ByVal userState As Object)
        If (Me.ConsultarComprobantesRetencionOperationCompleted Is Nothing) Then
            Me.ConsultarComprobantesRetencionOperationCompleted = AddressOf Me.OnConsultarComprobantesRetencionOperationCompleted
        End If
        Me.InvokeAsync("ConsultarComprobantesRetencion", New Object() {usuario, password, fechaInicial, fechaInicialSpecified, fechaFinal, fechaFinalSpecified, filaInicial, filaInicialSpecified}, Me.ConsultarComprobantesRetencionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises ConsultarComprobantesRetencionCompleted when handled. This is the last
    ''' operation-specific completion handler in the class.
    ''' </summary>
    Private Sub OnConsultarComprobantesRetencionOperationCompleted(ByVal arg As Object)
        If (Not (Me.ConsultarComprobantesRetencionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ConsultarComprobantesRetencionCompleted(Me, New ConsultarComprobantesRetencionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Shadows hides the base member with a pass-through. It targets pending calls started through
    ''' the ...Async overloads with the same userState. Calls started with the short overloads have
    ''' a Nothing state and cannot be singled out this way.
    ''' </summary>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        MyBase.CancelAsync(userState)
    End Sub
End Class
