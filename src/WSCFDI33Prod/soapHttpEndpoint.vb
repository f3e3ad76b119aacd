' Client proxy that sends twelve SOAP operations to the endpoint whose address is set at
' construction, offering each operation in three calling styles built on the inherited
' SoapHttpClientProtocol machinery. The blocking method passes its arguments, in declared order,
' to Invoke and casts the first element of the returned array. Each Begin/End pair wraps
' BeginInvoke and EndInvoke. The Async overloads go through InvokeAsync and report the outcome
' through a per-operation Completed event, using a SendOrPostCallback that is created on first use
' and cached in a private field. All three styles of an operation pass the same operation-name
' string, so they share the SOAP attributes declared on the blocking method.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WSCFDI33Prod
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these members. DesignerCategory "code"
    ''' keeps the class out of the component designer. WebServiceBinding names the binding that
    ''' every operation below belongs to.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="soapHttpEndpoint", [Namespace]:="http://tempuri.org/")>  _
    Public Class soapHttpEndpoint
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' One completion callback field per operation for the event-based Async methods. Each
        ''' stays Nothing until the first Async call of its operation creates it, and is reused
        ''' after that.
        ''' </summary>
        Private TimbrarCFDIOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CancelarCFDIOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CancelacionAsincronaOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' These fields are per instance, so each delegate points at the handler of its own proxy
        ''' object and two proxies never share a callback.
        ''' </summary>
        Private EstatusCancelacionAsincronaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerPDFOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerAcuseEnvioOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerAcuseCancelacionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CambiarPasswordOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConsultarComplementoTimbreOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConsultarTimbrePorReferenciaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConsultarCreditosOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConsultarComprobantesOperationCompleted As System.Threading.SendOrPostCallback
        
        '''<remarks/>
        Public Sub New(ByVal URL As String)
            ' MyBase.New runs first so the inherited protocol settings exist before Url is
            ' assigned.
            MyBase.New
            ' There is no parameterless constructor, so callers must supply the endpoint. Url
            ' stays a public property, and every call is sent to whatever it holds when the call
            ' is made.
            Me.Url = URL
        End Sub
        
        '''<remarks/>
        Public Event TimbrarCFDICompleted As TimbrarCFDICompletedEventHandler
        
        '''<remarks/>
        Public Event CancelarCFDICompleted As CancelarCFDICompletedEventHandler
        
        '''<remarks/>
        Public Event CancelacionAsincronaCompleted As CancelacionAsincronaCompletedEventHandler
        
        '''<remarks/>
        Public Event EstatusCancelacionAsincronaCompleted As EstatusCancelacionAsincronaCompletedEventHandler
        
        '''<remarks/>
        Public Event ObtenerPDFCompleted As ObtenerPDFCompletedEventHandler
        
        '''<remarks/>
        Public Event ObtenerAcuseEnvioCompleted As ObtenerAcuseEnvioCompletedEventHandler
        
        '''<remarks/>
        Public Event ObtenerAcuseCancelacionCompleted As ObtenerAcuseCancelacionCompletedEventHandler
        
        '''<remarks/>
        Public Event CambiarPasswordCompleted As CambiarPasswordCompletedEventHandler
        
        '''<remarks/>
        Public Event ConsultarComplementoTimbreCompleted As ConsultarComplementoTimbreCompletedEventHandler
        
        '''<remarks/>
        Public Event ConsultarTimbrePorReferenciaCompleted As ConsultarTimbrePorReferenciaCompletedEventHandler
        
        '''<remarks/>
        Public Event ConsultarCreditosCompleted As ConsultarCreditosCompletedEventHandler
        
        '''<remarks/>
        Public Event ConsultarComprobantesCompleted As ConsultarComprobantesCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/TimbrarCFDI", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TimbrarCFDI(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal cadenaXML As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal referencia As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' Invoke finds this method by the name string and reads its SoapDocumentMethod
            ' attribute for the SOAPAction and namespaces. It serializes the array in order, as
            ' child elements named after the parameters, so the string, the parameter names and
            ' the array order must stay in step. Example: (u, p, xml, ref) becomes a TimbrarCFDI
            ' wrapper holding usuario, password, cadenaXML and referencia. Because of IsNullable,
            ' a Nothing referencia is sent as a nil element rather than dropped. A SOAP fault
            ' comes back as a SoapException thrown from here.
            Dim results() As Object = Me.Invoke("TimbrarCFDI", New Object() {usuario, password, cadenaXML, referencia})
            ' In wrapped style the reply carries one result element, so the array has a single
            ' entry. CType turns a nil result into Nothing instead of failing, so callers must
            ' expect Nothing.
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Function BeginTimbrarCFDI(ByVal usuario As String, ByVal password As String, ByVal cadenaXML As String, ByVal referencia As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the same request without blocking. The returned IAsyncResult must later be
            ' handed to EndTimbrarCFDI, and asyncState comes back through its AsyncState property.
            Return Me.BeginInvoke("TimbrarCFDI", New Object() {usuario, password, cadenaXML, referencia}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndTimbrarCFDI(ByVal asyncResult As System.IAsyncResult) As RespuestaTFD33
            ' EndInvoke waits if the call has not finished yet. It rethrows any fault or transport
            ' error here, not in BeginTimbrarCFDI.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Overloads Sub TimbrarCFDIAsync(ByVal usuario As String, ByVal password As String, ByVal cadenaXML As String, ByVal referencia As String)
            ' Forwards with Nothing as userState, so the Completed handler sees Nothing in
            ' UserState for this call.
            Me.TimbrarCFDIAsync(usuario, password, cadenaXML, referencia, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub TimbrarCFDIAsync(ByVal usuario As String, ByVal password As String, ByVal cadenaXML As String, ByVal referencia As String, ByVal userState As Object)
            ' The delegate is created once and kept, so repeated calls reuse it instead of
            ' building a new one each time.
            If (Me.TimbrarCFDIOperationCompleted Is Nothing) Then
                Me.TimbrarCFDIOperationCompleted = AddressOf Me.OnTimbrarCFDIOperationCompleted
            End If
            ' InvokeAsync returns at once. When the reply or error arrives, the cached callback is
            ' posted to the synchronization context captured here, so a UI caller receives the
            ' Completed event on its own thread.
            Me.InvokeAsync("TimbrarCFDI", New Object() {usuario, password, cadenaXML, referencia}, Me.TimbrarCFDIOperationCompleted, userState)
        End Sub
        
        Private Sub OnTimbrarCFDIOperationCompleted(ByVal arg As Object)
            ' The hidden TimbrarCFDICompletedEvent field is Nothing when no handler is attached.
            ' In that case the result, including any error, goes nowhere.
            If (Not (Me.TimbrarCFDICompletedEvent) Is Nothing) Then
                ' The base class hands this callback an InvokeCompletedEventArgs. Results holds
                ' the response array, Error holds any failure, and Cancelled is set when
                ' CancelAsync stopped the call.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array is passed on; the event argument type decides how
                ' element 0 is exposed.
                RaiseEvent TimbrarCFDICompleted(Me, New TimbrarCFDICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/CancelarCFDI", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CancelarCFDI(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal rFCEmisor As String, <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.microsoft.com/2003/10/Serialization/Arrays")> ByVal listaCFDI() As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal clavePrivada_Base64 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordClavePrivada As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaCancelacion
            ' listaCFDI goes out as one wrapping element whose items carry the item namespace
            ' named in XmlArrayItem, not the request namespace. An empty array sends an empty
            ' wrapper, and Nothing sends a nil element. The Base64 key text and its password are
            ' written into this same request message.
            Dim results() As Object = Me.Invoke("CancelarCFDI", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada})
            ' Cancellation has its own reply type. Most other operations here share RespuestaTFD33
            ' instead.
            Return CType(results(0),RespuestaCancelacion)
        End Function
        
        '''<remarks/>
        Public Function BeginCancelarCFDI(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As String, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Uses the same six array positions as the blocking call. Reordering them here alone
            ' would send values under the wrong element names, because the names come from the
            ' blocking method's parameters.
            Return Me.BeginInvoke("CancelarCFDI", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndCancelarCFDI(ByVal asyncResult As System.IAsyncResult) As RespuestaCancelacion
            ' Failures of the cancellation request only become visible when EndInvoke rethrows
            ' them, so each Begin call needs a matching End call to learn the outcome.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),RespuestaCancelacion)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CancelarCFDIAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As String, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String)
            ' Delegates to the full overload so the callback caching stays in one place.
            Me.CancelarCFDIAsync(usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CancelarCFDIAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As String, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String, ByVal userState As Object)
            ' This field belongs to CancelarCFDI alone, so its callback and event never mix with
            ' those of other operations.
            If (Me.CancelarCFDIOperationCompleted Is Nothing) Then
                Me.CancelarCFDIOperationCompleted = AddressOf Me.OnCancelarCFDIOperationCompleted
            End If
            ' userState is also the key CancelAsync uses to stop this particular pending call.
            Me.InvokeAsync("CancelarCFDI", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada}, Me.CancelarCFDIOperationCompleted, userState)
        End Sub
        
        Private Sub OnCancelarCFDIOperationCompleted(ByVal arg As Object)
            ' Is binds tighter than Not, so this reads as Not (field Is Nothing) and tests whether
            ' any handler is attached.
            If (Not (Me.CancelarCFDICompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive Me as sender, so one handler can serve several proxy instances.
                RaiseEvent CancelarCFDICompleted(Me, New CancelarCFDICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/CancelacionAsincrona", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CancelacionAsincrona(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal rFCEmisor As String, <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.microsoft.com/2003/10/Serialization/Arrays")> ByVal listaCFDI() As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal clavePrivada_Base64 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordClavePrivada As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaCancelacionAsincrona
            ' The request body matches CancelarCFDI apart from the wrapper name and SOAPAction.
            ' Which of the two the service runs depends only on this string and the attribute
            ' above, and the reply type differs too.
            Dim results() As Object = Me.Invoke("CancelacionAsincrona", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada})
            ' results(0) is cast to RespuestaCancelacionAsincrona. A nil reply gives the caller
            ' Nothing.
            Return CType(results(0),RespuestaCancelacionAsincrona)
        End Function
        
        '''<remarks/>
        Public Function BeginCancelacionAsincrona(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As String, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Mirrors the blocking call's six-slot array. The callback passed here runs on a
            ' worker thread, not through the synchronization context used by the Async overloads.
            Return Me.BeginInvoke("CancelacionAsincrona", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndCancelacionAsincrona(ByVal asyncResult As System.IAsyncResult) As RespuestaCancelacionAsincrona
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Any SoapException or WebException from the call is rethrown here, so the End call
            ' belongs inside the caller's error handling.
            Return CType(results(0),RespuestaCancelacionAsincrona)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CancelacionAsincronaAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As String, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String)
            ' The short form exists only to default userState. All real work happens in the
            ' overload below.
            Me.CancelacionAsincronaAsync(usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CancelacionAsincronaAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As String, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String, ByVal userState As Object)
            If (Me.CancelacionAsincronaOperationCompleted Is Nothing) Then
                Me.CancelacionAsincronaOperationCompleted = AddressOf Me.OnCancelacionAsincronaOperationCompleted
            End If
            ' Passes the same name string as the blocking method, so InvokeAsync reuses its
            ' SOAPAction and namespace settings.
            Me.InvokeAsync("CancelacionAsincrona", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada}, Me.CancelacionAsincronaOperationCompleted, userState)
        End Sub
        
        Private Sub OnCancelacionAsincronaOperationCompleted(ByVal arg As Object)
            ' The check comes before the cast, so with no subscriber nothing is allocated.
            If (Not (Me.CancelacionAsincronaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event argument type is specific to this operation, so a handler for another
                ' operation's event cannot be attached here.
                RaiseEvent CancelacionAsincronaCompleted(Me, New CancelacionAsincronaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/EstatusCancelacionAsincrona", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EstatusCancelacionAsincrona(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal referencia As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaEstatusCancelacionAsincrona
            ' Three-element request: usuario, password and referencia, serialized in that order
            ' under those names.
            Dim results() As Object = Me.Invoke("EstatusCancelacionAsincrona", New Object() {usuario, password, referencia})
            ' The reply is its own status type, distinct from the one CancelacionAsincrona
            ' returns.
            Return CType(results(0),RespuestaEstatusCancelacionAsincrona)
        End Function
        
        '''<remarks/>
        Public Function BeginEstatusCancelacionAsincrona(ByVal usuario As String, ByVal password As String, ByVal referencia As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' asyncState is opaque to the proxy and only handed back through the IAsyncResult.
            Return Me.BeginInvoke("EstatusCancelacionAsincrona", New Object() {usuario, password, referencia}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndEstatusCancelacionAsincrona(ByVal asyncResult As System.IAsyncResult) As RespuestaEstatusCancelacionAsincrona
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Casts the single response element. A nil reply yields Nothing.
            Return CType(results(0),RespuestaEstatusCancelacionAsincrona)
        End Function
        
        '''<remarks/>
        Public Overloads Sub EstatusCancelacionAsincronaAsync(ByVal usuario As String, ByVal password As String, ByVal referencia As String)
            ' Forwards with Nothing as userState.
            Me.EstatusCancelacionAsincronaAsync(usuario, password, referencia, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub EstatusCancelacionAsincronaAsync(ByVal usuario As String, ByVal password As String, ByVal referencia As String, ByVal userState As Object)
            If (Me.EstatusCancelacionAsincronaOperationCompleted Is Nothing) Then
                Me.EstatusCancelacionAsincronaOperationCompleted = AddressOf Me.OnEstatusCancelacionAsincronaOperationCompleted
            End If
            ' One cached callback serves every concurrent call of this operation. Only userState
            ' tells the calls apart in the handler.
            Me.InvokeAsync("EstatusCancelacionAsincrona", New Object() {usuario, password, referencia}, Me.EstatusCancelacionAsincronaOperationCompleted, userState)
        End Sub
        
        Private Sub OnEstatusCancelacionAsincronaOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the reply of a status query started this way is lost, because
            ' nothing else keeps it.
            If (Not (Me.EstatusCancelacionAsincronaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EstatusCancelacionAsincronaCompleted(Me, New EstatusCancelacionAsincronaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ObtenerPDF", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerPDF(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uUID As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal LogoBase64 As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' uUID and LogoBase64 keep their exact casing because, in wrapped style, each
            ' parameter name becomes the request element name; renaming either changes what the
            ' service receives. A Nothing LogoBase64 is sent as a nil element.
            Dim results() As Object = Me.Invoke("ObtenerPDF", New Object() {usuario, password, uUID, LogoBase64})
            ' Returns the shared RespuestaTFD33 type, the same one TimbrarCFDI returns, so the
            ' caller must know which operation produced an instance.
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Function BeginObtenerPDF(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal LogoBase64 As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' LogoBase64 is written whole into the request, so its length directly sets the size
            ' of the message sent.
            Return Me.BeginInvoke("ObtenerPDF", New Object() {usuario, password, uUID, LogoBase64}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndObtenerPDF(ByVal asyncResult As System.IAsyncResult) As RespuestaTFD33
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same RespuestaTFD33 cast as the blocking ObtenerPDF.
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtenerPDFAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal LogoBase64 As String)
            Me.ObtenerPDFAsync(usuario, password, uUID, LogoBase64, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtenerPDFAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal LogoBase64 As String, ByVal userState As Object)
            If (Me.ObtenerPDFOperationCompleted Is Nothing) Then
                Me.ObtenerPDFOperationCompleted = AddressOf Me.OnObtenerPDFOperationCompleted
            End If
            ' The four values are copied into a new array now, so reassigning the caller's
            ' variables afterwards does not change the request.
            Me.InvokeAsync("ObtenerPDF", New Object() {usuario, password, uUID, LogoBase64}, Me.ObtenerPDFOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerPDFOperationCompleted(ByVal arg As Object)
            ' Same guard as the other handlers: no subscriber means the downloaded reply is
            ' dropped.
            If (Not (Me.ObtenerPDFCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenerPDFCompleted(Me, New ObtenerPDFCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ObtenerAcuseEnvio", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerAcuseEnvio(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uUID As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' Same argument shape as ObtenerAcuseCancelacion and ConsultarComplementoTimbre. Only
            ' the operation string and SOAPAction differ, so a method copied from one of them must
            ' change both together.
            Dim results() As Object = Me.Invoke("ObtenerAcuseEnvio", New Object() {usuario, password, uUID})
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Function BeginObtenerAcuseEnvio(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the request in the background; the result is read only through
            ' EndObtenerAcuseEnvio.
            Return Me.BeginInvoke("ObtenerAcuseEnvio", New Object() {usuario, password, uUID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndObtenerAcuseEnvio(ByVal asyncResult As System.IAsyncResult) As RespuestaTFD33
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The single result element is cast to RespuestaTFD33.
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtenerAcuseEnvioAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String)
            Me.ObtenerAcuseEnvioAsync(usuario, password, uUID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtenerAcuseEnvioAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal userState As Object)
            If (Me.ObtenerAcuseEnvioOperationCompleted Is Nothing) Then
                Me.ObtenerAcuseEnvioOperationCompleted = AddressOf Me.OnObtenerAcuseEnvioOperationCompleted
            End If
            ' The operation string here must match the blocking method's name, or InvokeAsync
            ' cannot find its SOAP metadata.
            Me.InvokeAsync("ObtenerAcuseEnvio", New Object() {usuario, password, uUID}, Me.ObtenerAcuseEnvioOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerAcuseEnvioOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerAcuseEnvioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the base arguments in the type for this operation before raising the
                ' event.
                RaiseEvent ObtenerAcuseEnvioCompleted(Me, New ObtenerAcuseEnvioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ObtenerAcuseCancelacion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerAcuseCancelacion(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uUID As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' Invoke resolves the method by this exact name, and the link is a plain string. A
            ' misspelling therefore fails when the call runs, not at compile time.
            Dim results() As Object = Me.Invoke("ObtenerAcuseCancelacion", New Object() {usuario, password, uUID})
            ' Shares RespuestaTFD33 with the other lookups that take a uUID.
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Function BeginObtenerAcuseCancelacion(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same three-slot array as the blocking call, in the same order.
            Return Me.BeginInvoke("ObtenerAcuseCancelacion", New Object() {usuario, password, uUID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndObtenerAcuseCancelacion(ByVal asyncResult As System.IAsyncResult) As RespuestaTFD33
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtenerAcuseCancelacionAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String)
            Me.ObtenerAcuseCancelacionAsync(usuario, password, uUID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtenerAcuseCancelacionAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal userState As Object)
            If (Me.ObtenerAcuseCancelacionOperationCompleted Is Nothing) Then
                Me.ObtenerAcuseCancelacionOperationCompleted = AddressOf Me.OnObtenerAcuseCancelacionOperationCompleted
            End If
            ' The callback field is filled lazily just above, so it is never Nothing when passed
            ' here.
            Me.InvokeAsync("ObtenerAcuseCancelacion", New Object() {usuario, password, uUID}, Me.ObtenerAcuseCancelacionOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerAcuseCancelacionOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerAcuseCancelacionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Errors from the call reach handlers only through the Error value carried into
                ' the event arguments.
                RaiseEvent ObtenerAcuseCancelacionCompleted(Me, New ObtenerAcuseCancelacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/CambiarPassword", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CambiarPassword(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordActual As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordNuevo As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' Both passwordActual and passwordNuevo are strings, so swapping them in this array
            ' still compiles. The values would then be sent under each other's element names.
            Dim results() As Object = Me.Invoke("CambiarPassword", New Object() {usuario, passwordActual, passwordNuevo})
            ' Password changes reply with the shared RespuestaTFD33 type rather than a dedicated
            ' one.
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Function BeginCambiarPassword(ByVal usuario As String, ByVal passwordActual As String, ByVal passwordNuevo As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Keep the argument order identical to the blocking method for the same reason as
            ' above.
            Return Me.BeginInvoke("CambiarPassword", New Object() {usuario, passwordActual, passwordNuevo}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndCambiarPassword(ByVal asyncResult As System.IAsyncResult) As RespuestaTFD33
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CambiarPasswordAsync(ByVal usuario As String, ByVal passwordActual As String, ByVal passwordNuevo As String)
            ' Forwards with Nothing as userState.
            Me.CambiarPasswordAsync(usuario, passwordActual, passwordNuevo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CambiarPasswordAsync(ByVal usuario As String, ByVal passwordActual As String, ByVal passwordNuevo As String, ByVal userState As Object)
            If (Me.CambiarPasswordOperationCompleted Is Nothing) Then
                Me.CambiarPasswordOperationCompleted = AddressOf Me.OnCambiarPasswordOperationCompleted
            End If
            ' The element names on the wire come from the blocking method's parameters, not from
            ' this overload's parameter names.
            Me.InvokeAsync("CambiarPassword", New Object() {usuario, passwordActual, passwordNuevo}, Me.CambiarPasswordOperationCompleted, userState)
        End Sub
        
        Private Sub OnCambiarPasswordOperationCompleted(ByVal arg As Object)
            If (Not (Me.CambiarPasswordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler receives the reply through the event arguments; nothing is kept on
                ' the proxy.
                RaiseEvent CambiarPasswordCompleted(Me, New CambiarPasswordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarComplementoTimbre", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarComplementoTimbre(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uUID As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' Sends the uUID string unchanged; no format check is made on this side before
            ' sending.
            Dim results() As Object = Me.Invoke("ConsultarComplementoTimbre", New Object() {usuario, password, uUID})
            ' Casts the single response element to RespuestaTFD33; a nil reply yields Nothing.
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Function BeginConsultarComplementoTimbre(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The same name string links this Begin call to the blocking method's attributes.
            Return Me.BeginInvoke("ConsultarComplementoTimbre", New Object() {usuario, password, uUID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndConsultarComplementoTimbre(ByVal asyncResult As System.IAsyncResult) As RespuestaTFD33
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ConsultarComplementoTimbreAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String)
            Me.ConsultarComplementoTimbreAsync(usuario, password, uUID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ConsultarComplementoTimbreAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal userState As Object)
            If (Me.ConsultarComplementoTimbreOperationCompleted Is Nothing) Then
                Me.ConsultarComplementoTimbreOperationCompleted = AddressOf Me.OnConsultarComplementoTimbreOperationCompleted
            End If
            ' Same lazy callback pattern as the other operations, kept in this operation's own
            ' field.
            Me.InvokeAsync("ConsultarComplementoTimbre", New Object() {usuario, password, uUID}, Me.ConsultarComplementoTimbreOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultarComplementoTimbreOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsultarComplementoTimbreCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only when a handler is attached; otherwise the reply is discarded.
                RaiseEvent ConsultarComplementoTimbreCompleted(Me, New ConsultarComplementoTimbreCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarTimbrePorReferencia", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarTimbrePorReferencia(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal referencia As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' Identifies the stamp by referencia rather than uUID. A Nothing referencia is sent as
            ' a nil element and left for the service to judge.
            Dim results() As Object = Me.Invoke("ConsultarTimbrePorReferencia", New Object() {usuario, password, referencia})
            ' Shares the RespuestaTFD33 reply type with the uUID-based lookups.
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Function BeginConsultarTimbrePorReferencia(ByVal usuario As String, ByVal password As String, ByVal referencia As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' asyncState and callback are handed straight to BeginInvoke; the proxy keeps neither.
            Return Me.BeginInvoke("ConsultarTimbrePorReferencia", New Object() {usuario, password, referencia}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndConsultarTimbrePorReferencia(ByVal asyncResult As System.IAsyncResult) As RespuestaTFD33
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ConsultarTimbrePorReferenciaAsync(ByVal usuario As String, ByVal password As String, ByVal referencia As String)
            Me.ConsultarTimbrePorReferenciaAsync(usuario, password, referencia, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ConsultarTimbrePorReferenciaAsync(ByVal usuario As String, ByVal password As String, ByVal referencia As String, ByVal userState As Object)
            If (Me.ConsultarTimbrePorReferenciaOperationCompleted Is Nothing) Then
                Me.ConsultarTimbrePorReferenciaOperationCompleted = AddressOf Me.OnConsultarTimbrePorReferenciaOperationCompleted
            End If
            ' userState flows through to UserState in the Completed event arguments.
            Me.InvokeAsync("ConsultarTimbrePorReferencia", New Object() {usuario, password, referencia}, Me.ConsultarTimbrePorReferenciaOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultarTimbrePorReferenciaOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsultarTimbrePorReferenciaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds the operation-specific arguments from the four values the base class
                ' supplies.
                RaiseEvent ConsultarTimbrePorReferenciaCompleted(Me, New ConsultarTimbrePorReferenciaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarCreditos", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarCreditos(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaCreditos
            ' Smallest request here: only the two credential strings, wrapped in a
            ' ConsultarCreditos element.
            Dim results() As Object = Me.Invoke("ConsultarCreditos", New Object() {usuario, password})
            ' RespuestaCreditos is used by no other operation in this class.
            Return CType(results(0),RespuestaCreditos)
        End Function
        
        '''<remarks/>
        Public Function BeginConsultarCreditos(ByVal usuario As String, ByVal password As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Two-slot array, matching the blocking call.
            Return Me.BeginInvoke("ConsultarCreditos", New Object() {usuario, password}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndConsultarCreditos(ByVal asyncResult As System.IAsyncResult) As RespuestaCreditos
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),RespuestaCreditos)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ConsultarCreditosAsync(ByVal usuario As String, ByVal password As String)
            ' Forwards with Nothing as userState.
            Me.ConsultarCreditosAsync(usuario, password, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ConsultarCreditosAsync(ByVal usuario As String, ByVal password As String, ByVal userState As Object)
            If (Me.ConsultarCreditosOperationCompleted Is Nothing) Then
                Me.ConsultarCreditosOperationCompleted = AddressOf Me.OnConsultarCreditosOperationCompleted
            End If
            ' The response is delivered only through ConsultarCreditosCompleted; there is no
            ' return value to read.
            Me.InvokeAsync("ConsultarCreditos", New Object() {usuario, password}, Me.ConsultarCreditosOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultarCreditosOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsultarCreditosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results still holds the raw response array, and the event argument type exposes
                ' it.
                RaiseEvent ConsultarCreditosCompleted(Me, New ConsultarCreditosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarComprobantes", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarComprobantes(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, ByVal fechaInicial As Date, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal fechaInicialSpecified As Boolean, ByVal fechaFinal As Date, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal fechaFinalSpecified As Boolean, ByVal filaInicial As Integer, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal filaInicialSpecified As Boolean) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaReporte
            ' Date and Integer cannot be Nothing, so each has a Specified flag. XmlIgnore keeps
            ' the flag itself off the wire, and a False flag omits its value element. Example:
            ' fechaInicialSpecified True and fechaFinalSpecified False sends fechaInicial but no
            ' fechaFinal, whatever fechaFinal holds. filaInicial 0 with its flag True sends an
            ' explicit 0, which differs from leaving the element out.
            Dim results() As Object = Me.Invoke("ConsultarComprobantes", New Object() {usuario, password, fechaInicial, fechaInicialSpecified, fechaFinal, fechaFinalSpecified, filaInicial, filaInicialSpecified})
            ' The report reply type RespuestaReporte is used only by this operation.
            Return CType(results(0),RespuestaReporte)
        End Function
        
        '''<remarks/>
        Public Function BeginConsultarComprobantes(ByVal usuario As String, ByVal password As String, ByVal fechaInicial As Date, ByVal fechaInicialSpecified As Boolean, ByVal fechaFinal As Date, ByVal fechaFinalSpecified As Boolean, ByVal filaInicial As Integer, ByVal filaInicialSpecified As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Specified flags travel in the array like ordinary values. The serializer
            ' consumes them using the XmlIgnore markings on the blocking method's parameters and
            ' never writes them as elements.
            Return Me.BeginInvoke("ConsultarComprobantes", New Object() {usuario, password, fechaInicial, fechaInicialSpecified, fechaFinal, fechaFinalSpecified, filaInicial, filaInicialSpecified}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndConsultarComprobantes(ByVal asyncResult As System.IAsyncResult) As RespuestaReporte
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Casts the single result element to RespuestaReporte; a nil reply yields Nothing.
            Return CType(results(0),RespuestaReporte)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ConsultarComprobantesAsync(ByVal usuario As String, ByVal password As String, ByVal fechaInicial As Date, ByVal fechaInicialSpecified As Boolean, ByVal fechaFinal As Date, ByVal fechaFinalSpecified As Boolean, ByVal filaInicial As Integer, ByVal filaInicialSpecified As Boolean)
            ' Forwards all eight values unchanged plus Nothing as userState, so the flags keep
            ' their meaning.
            Me.ConsultarComprobantesAsync(usuario, password, fechaInicial, fechaInicialSpecified, fechaFinal, fechaFinalSpecified, filaInicial, filaInicialSpecified, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ConsultarComprobantesAsync(ByVal usuario As String, ByVal password As String, ByVal fechaInicial As Date, ByVal fechaInicialSpecified As Boolean, ByVal fechaFinal As Date, ByVal fechaFinalSpecified As Boolean, ByVal filaInicial As Integer, ByVal filaInicialSpecified As Boolean, ByVal userState As Object)
            ' Creates this operation's callback on first use only.
            If (Me.ConsultarComprobantesOperationCompleted Is Nothing) Then
                Me.ConsultarComprobantesOperationCompleted = AddressOf Me.OnConsultarComprobantesOperationCompleted
            End If
            ' The eight-slot order must match the blocking method's parameters, flags included.
            ' Otherwise a Boolean could land where a Date is expected.
            Me.InvokeAsync("ConsultarComprobantes", New Object() {usuario, password, fechaInicial, fechaInicialSpecified, fechaFinal, fechaFinalSpecified, filaInicial, filaInicialSpecified}, Me.ConsultarComprobantesOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultarComprobantesOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsultarComprobantesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only with a subscriber attached; handlers check Error and Cancelled
                ' before using the report.
                RaiseEvent ConsultarComprobantesCompleted(Me, New ConsultarComprobantesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' The base CancelAsync is protected; Shadows republishes it as public. Callers can
            ' then stop a pending Async call by the userState they gave it, and the call's
            ' Completed event arrives with Cancelled set.
            MyBase.CancelAsync(userState)
        End Sub
    End Class
    
End Namespace
