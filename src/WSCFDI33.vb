' Exposes twelve remote SOAP operations as local methods on a client class that inherits its
' transport from SoapHttpClientProtocol. Each operation comes in three calling styles, and all of
' them go through the base protocol. The blocking method uses Invoke. The Begin/End pair uses
' BeginInvoke and EndInvoke. The ...Async methods use InvokeAsync, whose completion passes through
' a private On...OperationCompleted method into a public ...Completed event. The operation name
' string given to the base methods must match the attributed method, because the base class looks
' up the SOAP metadata by that name. Per-instance state is the endpoint Url set in the constructor
' plus one lazily created completion delegate per operation; user names and passwords travel as
' plain arguments on every call.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' The binding name ties these operations to one service binding. DebuggerStepThrough makes the
''' debugger step over every method here instead of into it. DesignerCategory("code") opens the
''' class as code rather than in the component designer, which would otherwise be chosen because the
''' base protocol class derives from Component.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="soapHttpEndpoint", [Namespace]:="http://tempuri.org/")>  _
Public Class WSCFDI33
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Completion callback for TimbrarCFDIAsync. It is Nothing until the first call, then built
    ''' once and reused for every later call. InvokeAsync posts to it when the reply, a failure or a
    ''' cancellation arrives. Each ...OperationCompleted field below plays the same role for its own
    ''' operation.
    ''' </summary>
    Private TimbrarCFDIOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CancelarCFDIOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Read and written only by CancelacionAsincronaAsync and its On... handler, so it stays
    ''' Nothing if that operation is never started in event-based form.
    ''' </summary>
    Private CancelacionAsincronaOperationCompleted As System.Threading.SendOrPostCallback
    
    Private EstatusCancelacionAsincronaOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ObtenerPDFOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ObtenerAcuseEnvioOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ObtenerAcuseCancelacionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CambiarPasswordOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ConsultarComplementoTimbreOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ConsultarTimbrePorReferenciaOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ConsultarCreditosOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Like the fields above, this holds no request data; the arguments of each call travel inside
    ''' InvokeAsync, so several calls of one operation can be pending at once and share this
    ''' delegate.
    ''' </summary>
    Private ConsultarComprobantesOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Every Invoke, BeginInvoke and InvokeAsync sends its request to the address stored in Url.
    ''' The class sets no default of its own, so the value given here is used unless the caller
    ''' later changes the inherited Url property.
    ''' </summary>
    Public Sub New(ByVal URL As String)
        MyBase.New
        Me.Url = URL
    End Sub
    
    ''' <summary>
    ''' Raised when a TimbrarCFDIAsync call ends, whether it succeeded, failed or was cancelled. A
    ''' service failure reaches the handler through the event args instead of being thrown to the
    ''' caller. The other ...Completed events behave the same way for their operations.
    ''' </summary>
    Public Event TimbrarCFDICompleted As TimbrarCFDICompletedEventHandler
    
    Public Event CancelarCFDICompleted As CancelarCFDICompletedEventHandler
    
    Public Event CancelacionAsincronaCompleted As CancelacionAsincronaCompletedEventHandler
    
    Public Event EstatusCancelacionAsincronaCompleted As EstatusCancelacionAsincronaCompletedEventHandler
    
    Public Event ObtenerPDFCompleted As ObtenerPDFCompletedEventHandler
    
    Public Event ObtenerAcuseEnvioCompleted As ObtenerAcuseEnvioCompletedEventHandler
    
    Public Event ObtenerAcuseCancelacionCompleted As ObtenerAcuseCancelacionCompletedEventHandler
    
    Public Event CambiarPasswordCompleted As CambiarPasswordCompletedEventHandler
    
    Public Event ConsultarComplementoTimbreCompleted As ConsultarComplementoTimbreCompletedEventHandler
    
    Public Event ConsultarTimbrePorReferenciaCompleted As ConsultarTimbrePorReferenciaCompletedEventHandler
    
    Public Event ConsultarCreditosCompleted As ConsultarCreditosCompletedEventHandler
    
    ''' <summary>
    ''' With no handler attached to an event, its async calls still run and still reach the server;
    ''' only the outcome is lost.
    ''' </summary>
    Public Event ConsultarComprobantesCompleted As ConsultarComprobantesCompletedEventHandler
    
    ''' <summary>
    ''' The first argument becomes the SOAPAction header. Literal use with Wrapped style sends the
    ''' parameters as child elements of a single element named after the operation, in the namespace
    ''' given. Because each element is named after its parameter, renaming a parameter changes the
    ''' XML sent.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/TimbrarCFDI", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function TimbrarCFDI(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal cadenaXML As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal referencia As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
        ' Invoke serializes the array in order, sends the request and blocks until the reply
        ' arrives; a SOAP fault comes back as a thrown SoapException. Because every parameter is
        ' marked IsNullable, a Nothing string is sent as a nil element instead of being left out.
        ' The name string must equal this method's name, since Invoke finds the attributes by it.
        Dim results() As Object = Me.Invoke("TimbrarCFDI", New Object() {usuario, password, cadenaXML, referencia})
        ' results(0) holds the deserialized return value; later entries would be out parameters,
        ' and this operation has none. If the service answers with a nil element, the cast yields
        ' Nothing, so callers should check before reading fields.
        Return CType(results(0),RespuestaTFD33)
    End Function
    
    ''' <summary>
    ''' Starts the same request without blocking and returns an IAsyncResult at once. callback runs
    ''' when the reply is in, and asyncState is carried in the returned IAsyncResult. Every Begin
    ''' call needs a matching EndTimbrarCFDI with that IAsyncResult to collect the response.
    ''' </summary>
    Public Function BeginTimbrarCFDI(ByVal usuario As String, ByVal password As String, ByVal cadenaXML As String, ByVal referencia As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("TimbrarCFDI", New Object() {usuario, password, cadenaXML, referencia}, callback, asyncState)
    End Function
    
    Public Function EndTimbrarCFDI(ByVal asyncResult As System.IAsyncResult) As RespuestaTFD33
        ' EndInvoke waits if the request is still running and rethrows any failure from it, so
        ' errors from a Begin call surface here rather than in BeginTimbrarCFDI.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),RespuestaTFD33)
    End Function
    
    ''' <summary>
    ''' Passes Nothing as userState, so a call started this way carries no value by which
    ''' CancelAsync could single it out.
    ''' </summary>
    Public Overloads Sub TimbrarCFDIAsync(ByVal usuario As String, ByVal password As String, ByVal cadenaXML As String, ByVal referencia As String)
        Me.TimbrarCFDIAsync(usuario, password, cadenaXML, referencia, Nothing)
    End Sub
    
    ''' <summary>
    ''' Returns at once and reports through TimbrarCFDICompleted. userState comes back in the event
    ''' args and is the key CancelAsync uses, so give each concurrently pending call its own value.
    ''' </summary>
    Public Overloads Sub TimbrarCFDIAsync(ByVal usuario As String, ByVal password As String, ByVal cadenaXML As String, ByVal referencia As String, ByVal userState As Object)
        ' Building the delegate only when the field is empty means the method is bound once per
        ' instance instead of on every call.
        If (Me.TimbrarCFDIOperationCompleted Is Nothing) Then
            Me.TimbrarCFDIOperationCompleted = AddressOf Me.OnTimbrarCFDIOperationCompleted
        End If
        ' InvokeAsync captures the caller's synchronization context, so on a UI thread the
        ' completion callback is posted back to that thread rather than to a worker thread.
        Me.InvokeAsync("TimbrarCFDI", New Object() {usuario, password, cadenaXML, referencia}, Me.TimbrarCFDIOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives the InvokeCompletedEventArgs that InvokeAsync passes as arg and rewraps it in the
    ''' operation's own event args type, so handlers get a typed result.
    ''' </summary>
    Private Sub OnTimbrarCFDIOperationCompleted(ByVal arg As Object)
        ' TimbrarCFDICompletedEvent is the field Visual Basic backs the event with. It is Nothing
        ' when no handler is attached, and in that case the outcome is dropped without creating
        ' any event args.
        If (Not (Me.TimbrarCFDICompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results, Error, Cancelled and UserState are passed through unchanged, so the handler
            ' sees exactly what the base protocol recorded for this call.
            RaiseEvent TimbrarCFDICompleted(Me, New TimbrarCFDICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same envelope shape as TimbrarCFDI, with six parameters. Invoke maps the object array to
    ''' parameters by position, so the array below must list them in the declared order.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/CancelarCFDI", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CancelarCFDI(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal rFCEmisor As String, <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), _
        System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.microsoft.com/2003/10/Serialization/Arrays")> ByVal listaCFDI() As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal clavePrivada_Base64 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordClavePrivada As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaCancelacion
        ' listaCFDI is sent as one wrapper element holding a string item per entry, the items in
        ' the namespace named in its XmlArrayItem attribute. An empty array yields an empty
        ' wrapper, and Nothing yields a nil wrapper. clavePrivada_Base64 is forwarded exactly as
        ' given; no encoding happens here.
        Dim results() As Object = Me.Invoke("CancelarCFDI", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada})
        ' The reply is cast to RespuestaCancelacion rather than RespuestaTFD33; each operation's
        ' cast must match the type the service's response deserializes into.
        Return CType(results(0),RespuestaCancelacion)
    End Function
    
    Public Function BeginCancelarCFDI(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As String, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The argument order repeats CancelarCFDI's parameter list; a different order would put
        ' values into the wrong elements without any local error.
        Return Me.BeginInvoke("CancelarCFDI", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Needs the IAsyncResult returned by BeginCancelarCFDI. One from another operation's Begin
    ''' call holds a different response type, and the cast below would then fail.
    ''' </summary>
    Public Function EndCancelarCFDI(ByVal asyncResult As System.IAsyncResult) As RespuestaCancelacion
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),RespuestaCancelacion)
    End Function
    
    Public Overloads Sub CancelarCFDIAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As String, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String)
        Me.CancelarCFDIAsync(usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based form of CancelarCFDI. The six request values and userState go to InvokeAsync
    ''' together, and the outcome returns through CancelarCFDICompleted.
    ''' </summary>
    Public Overloads Sub CancelarCFDIAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As String, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String, ByVal userState As Object)
        If (Me.CancelarCFDIOperationCompleted Is Nothing) Then
            Me.CancelarCFDIOperationCompleted = AddressOf Me.OnCancelarCFDIOperationCompleted
        End If
        ' The listaCFDI array is placed in the request array as it is, so the caller should leave
        ' it unchanged until this call completes.
        Me.InvokeAsync("CancelarCFDI", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada}, Me.CancelarCFDIOperationCompleted, userState)
    End Sub
    
    Private Sub OnCancelarCFDIOperationCompleted(ByVal arg As Object)
        ' As in the other handlers, nothing is raised when CancelarCFDICompleted has no
        ' subscriber.
        If (Not (Me.CancelarCFDICompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CancelarCFDICompleted(Me, New CancelarCFDICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes the same six inputs as CancelarCFDI but replies with RespuestaCancelacionAsincrona.
    ''' This method still blocks like every Invoke-based call here; the operation's name says
    ''' nothing about how the client waits.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/CancelacionAsincrona", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CancelacionAsincrona(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal rFCEmisor As String, <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), _
        System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.microsoft.com/2003/10/Serialization/Arrays")> ByVal listaCFDI() As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal clavePrivada_Base64 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordClavePrivada As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaCancelacionAsincrona
        ' The values are serialized in the same positional order as CancelarCFDI's, but under this
        ' operation's SOAPAction and wrapper element.
        Dim results() As Object = Me.Invoke("CancelacionAsincrona", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada})
        Return CType(results(0),RespuestaCancelacionAsincrona)
    End Function
    
    Public Function BeginCancelacionAsincrona(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As String, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Both BeginCancelacionAsincrona and CancelacionAsincronaAsync are client-side
        ' non-blocking forms of this same remote operation; they send the identical request.
        Return Me.BeginInvoke("CancelacionAsincrona", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada}, callback, asyncState)
    End Function
    
    Public Function EndCancelacionAsincrona(ByVal asyncResult As System.IAsyncResult) As RespuestaCancelacionAsincrona
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' A nil reply gives Nothing here, just as in the blocking form.
        Return CType(results(0),RespuestaCancelacionAsincrona)
    End Function
    
    Public Overloads Sub CancelacionAsincronaAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As String, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String)
        Me.CancelacionAsincronaAsync(usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada, Nothing)
    End Sub
    
    ''' <summary>
    ''' userState lets CancelAsync stop this call while it is pending and comes back in
    ''' CancelacionAsincronaCompletedEventArgs.
    ''' </summary>
    Public Overloads Sub CancelacionAsincronaAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As String, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String, ByVal userState As Object)
        If (Me.CancelacionAsincronaOperationCompleted Is Nothing) Then
            Me.CancelacionAsincronaOperationCompleted = AddressOf Me.OnCancelacionAsincronaOperationCompleted
        End If
        Me.InvokeAsync("CancelacionAsincrona", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada}, Me.CancelacionAsincronaOperationCompleted, userState)
    End Sub
    
    Private Sub OnCancelacionAsincronaOperationCompleted(ByVal arg As Object)
        If (Not (Me.CancelacionAsincronaCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Handlers of this event receive CancelacionAsincronaCompletedEventArgs built from the
            ' same four values every handler here forwards.
            RaiseEvent CancelacionAsincronaCompleted(Me, New CancelacionAsincronaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends three elements: usuario, password and referencia. The reply type is
    ''' RespuestaEstatusCancelacionAsincrona, used by no other operation in this class.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/EstatusCancelacionAsincrona", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function EstatusCancelacionAsincrona(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal referencia As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaEstatusCancelacionAsincrona
        ' A referencia of Nothing goes out as a nil element rather than an empty string; whether
        ' the service accepts that is up to the service.
        Dim results() As Object = Me.Invoke("EstatusCancelacionAsincrona", New Object() {usuario, password, referencia})
        Return CType(results(0),RespuestaEstatusCancelacionAsincrona)
    End Function
    
    Public Function BeginEstatusCancelacionAsincrona(ByVal usuario As String, ByVal password As String, ByVal referencia As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Three request values plus callback and asyncState; the pattern matches BeginTimbrarCFDI.
        Return Me.BeginInvoke("EstatusCancelacionAsincrona", New Object() {usuario, password, referencia}, callback, asyncState)
    End Function
    
    Public Function EndEstatusCancelacionAsincrona(ByVal asyncResult As System.IAsyncResult) As RespuestaEstatusCancelacionAsincrona
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),RespuestaEstatusCancelacionAsincrona)
    End Function
    
    Public Overloads Sub EstatusCancelacionAsincronaAsync(ByVal usuario As String, ByVal password As String, ByVal referencia As String)
        Me.EstatusCancelacionAsincronaAsync(usuario, password, referencia, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based form; the outcome arrives through EstatusCancelacionAsincronaCompleted on the
    ''' captured context.
    ''' </summary>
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
    ''' LogoBase64 is forwarded unchanged. The reply shares the RespuestaTFD33 type with
    ''' TimbrarCFDI, so one response class carries the results of several different operations.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ObtenerPDF", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ObtenerPDF(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uUID As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal LogoBase64 As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
        ' Four values: usuario, password, uUID and LogoBase64. Passing Nothing for LogoBase64
        ' sends a nil element.
        Dim results() As Object = Me.Invoke("ObtenerPDF", New Object() {usuario, password, uUID, LogoBase64})
        Return CType(results(0),RespuestaTFD33)
    End Function
    
    Public Function BeginObtenerPDF(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal LogoBase64 As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ObtenerPDF", New Object() {usuario, password, uUID, LogoBase64}, callback, asyncState)
    End Function
    
    Public Function EndObtenerPDF(ByVal asyncResult As System.IAsyncResult) As RespuestaTFD33
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same cast as the blocking ObtenerPDF; an IAsyncResult from another operation returning
        ' RespuestaTFD33 would pass the cast, so the caller must pair Begin and End calls
        ' correctly.
        Return CType(results(0),RespuestaTFD33)
    End Function
    
    Public Overloads Sub ObtenerPDFAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal LogoBase64 As String)
        Me.ObtenerPDFAsync(usuario, password, uUID, LogoBase64, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based form of ObtenerPDF, reporting through ObtenerPDFCompleted.
    ''' </summary>
    Public Overloads Sub ObtenerPDFAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal LogoBase64 As String, ByVal userState As Object)
        If (Me.ObtenerPDFOperationCompleted Is Nothing) Then
            Me.ObtenerPDFOperationCompleted = AddressOf Me.OnObtenerPDFOperationCompleted
        End If
        Me.InvokeAsync("ObtenerPDF", New Object() {usuario, password, uUID, LogoBase64}, Me.ObtenerPDFOperationCompleted, userState)
    End Sub
    
    Private Sub OnObtenerPDFOperationCompleted(ByVal arg As Object)
        If (Not (Me.ObtenerPDFCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ObtenerPDFCompleted(Me, New ObtenerPDFCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends usuario, password and uUID, and returns RespuestaTFD33 like ObtenerPDF.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ObtenerAcuseEnvio", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ObtenerAcuseEnvio(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uUID As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
        ' The uUID is passed as a plain string; no format check is made on this side.
        Dim results() As Object = Me.Invoke("ObtenerAcuseEnvio", New Object() {usuario, password, uUID})
        Return CType(results(0),RespuestaTFD33)
    End Function
    
    Public Function BeginObtenerAcuseEnvio(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ObtenerAcuseEnvio", New Object() {usuario, password, uUID}, callback, asyncState)
    End Function
    
    Public Function EndObtenerAcuseEnvio(ByVal asyncResult As System.IAsyncResult) As RespuestaTFD33
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),RespuestaTFD33)
    End Function
    
    Public Overloads Sub ObtenerAcuseEnvioAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String)
        Me.ObtenerAcuseEnvioAsync(usuario, password, uUID, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based form; the outcome is reported through ObtenerAcuseEnvioCompleted.
    ''' </summary>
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
    
    ''' <summary>
    ''' Same three inputs and the same reply type as ObtenerAcuseEnvio; only the SOAPAction and the
    ''' wrapper element name differ.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ObtenerAcuseCancelacion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ObtenerAcuseCancelacion(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uUID As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
        ' Because the two operations share a signature, calling the wrong one compiles and runs;
        ' only the service's answer shows the mix-up.
        Dim results() As Object = Me.Invoke("ObtenerAcuseCancelacion", New Object() {usuario, password, uUID})
        Return CType(results(0),RespuestaTFD33)
    End Function
    
    Public Function BeginObtenerAcuseCancelacion(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ObtenerAcuseCancelacion", New Object() {usuario, password, uUID}, callback, asyncState)
    End Function
    
    Public Function EndObtenerAcuseCancelacion(ByVal asyncResult As System.IAsyncResult) As RespuestaTFD33
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),RespuestaTFD33)
    End Function
    
    Public Overloads Sub ObtenerAcuseCancelacionAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String)
        Me.ObtenerAcuseCancelacionAsync(usuario, password, uUID, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based form, reporting through ObtenerAcuseCancelacionCompleted.
    ''' </summary>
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
    
    ''' <summary>
    ''' Here the second and third parameters are passwordActual and passwordNuevo, so their element
    ''' names differ from the password element of every other operation. Swapping the two arguments
    ''' would not be caught locally.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/CambiarPassword", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CambiarPassword(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordActual As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordNuevo As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
        ' The current password is sent as an argument inside the request body, not taken from any
        ' state on this instance.
        Dim results() As Object = Me.Invoke("CambiarPassword", New Object() {usuario, passwordActual, passwordNuevo})
        Return CType(results(0),RespuestaTFD33)
    End Function
    
    Public Function BeginCambiarPassword(ByVal usuario As String, ByVal passwordActual As String, ByVal passwordNuevo As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("CambiarPassword", New Object() {usuario, passwordActual, passwordNuevo}, callback, asyncState)
    End Function
    
    Public Function EndCambiarPassword(ByVal asyncResult As System.IAsyncResult) As RespuestaTFD33
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),RespuestaTFD33)
    End Function
    
    Public Overloads Sub CambiarPasswordAsync(ByVal usuario As String, ByVal passwordActual As String, ByVal passwordNuevo As String)
        Me.CambiarPasswordAsync(usuario, passwordActual, passwordNuevo, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based form; each concurrent call should get its own userState so CancelAsync can tell
    ''' the calls apart.
    ''' </summary>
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
    
    ''' <summary>
    ''' Sends usuario, password and uUID and returns RespuestaTFD33, the same shape as
    ''' ObtenerAcuseEnvio.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarComplementoTimbre", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ConsultarComplementoTimbre(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uUID As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
        Dim results() As Object = Me.Invoke("ConsultarComplementoTimbre", New Object() {usuario, password, uUID})
        Return CType(results(0),RespuestaTFD33)
    End Function
    
    Public Function BeginConsultarComplementoTimbre(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ConsultarComplementoTimbre", New Object() {usuario, password, uUID}, callback, asyncState)
    End Function
    
    Public Function EndConsultarComplementoTimbre(ByVal asyncResult As System.IAsyncResult) As RespuestaTFD33
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),RespuestaTFD33)
    End Function
    
    Public Overloads Sub ConsultarComplementoTimbreAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String)
        Me.ConsultarComplementoTimbreAsync(usuario, password, uUID, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based form, reporting through ConsultarComplementoTimbreCompleted.
    ''' </summary>
    Public Overloads Sub ConsultarComplementoTimbreAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal userState As Object)
        If (Me.ConsultarComplementoTimbreOperationCompleted Is Nothing) Then
            Me.ConsultarComplementoTimbreOperationCompleted = AddressOf Me.OnConsultarComplementoTimbreOperationCompleted
        End If
        Me.InvokeAsync("ConsultarComplementoTimbre", New Object() {usuario, password, uUID}, Me.ConsultarComplementoTimbreOperationCompleted, userState)
    End Sub
    
    Private Sub OnConsultarComplementoTimbreOperationCompleted(ByVal arg As Object)
        If (Not (Me.ConsultarComplementoTimbreCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ConsultarComplementoTimbreCompleted(Me, New ConsultarComplementoTimbreCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Looks up by referencia rather than uUID. The three-value request mirrors
    ''' EstatusCancelacionAsincrona, but the reply is RespuestaTFD33.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarTimbrePorReferencia", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ConsultarTimbrePorReferencia(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal referencia As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
        Dim results() As Object = Me.Invoke("ConsultarTimbrePorReferencia", New Object() {usuario, password, referencia})
        Return CType(results(0),RespuestaTFD33)
    End Function
    
    Public Function BeginConsultarTimbrePorReferencia(ByVal usuario As String, ByVal password As String, ByVal referencia As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ConsultarTimbrePorReferencia", New Object() {usuario, password, referencia}, callback, asyncState)
    End Function
    
    Public Function EndConsultarTimbrePorReferencia(ByVal asyncResult As System.IAsyncResult) As RespuestaTFD33
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),RespuestaTFD33)
    End Function
    
    Public Overloads Sub ConsultarTimbrePorReferenciaAsync(ByVal usuario As String, ByVal password As String, ByVal referencia As String)
        Me.ConsultarTimbrePorReferenciaAsync(usuario, password, referencia, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based form, reporting through ConsultarTimbrePorReferenciaCompleted.
    ''' </summary>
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
    
    ''' <summary>
    ''' The only operation that sends just the two credential values; the request array therefore
    ''' has two entries, and the reply is RespuestaCreditos.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarCreditos", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ConsultarCreditos(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaCreditos
        Dim results() As Object = Me.Invoke("ConsultarCreditos", New Object() {usuario, password})
        Return CType(results(0),RespuestaCreditos)
    End Function
    
    Public Function BeginConsultarCreditos(ByVal usuario As String, ByVal password As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ConsultarCreditos", New Object() {usuario, password}, callback, asyncState)
    End Function
    
    Public Function EndConsultarCreditos(ByVal asyncResult As System.IAsyncResult) As RespuestaCreditos
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),RespuestaCreditos)
    End Function
    
    Public Overloads Sub ConsultarCreditosAsync(ByVal usuario As String, ByVal password As String)
        Me.ConsultarCreditosAsync(usuario, password, Nothing)
    End Sub
    
    ''' <summary>
    ''' Event-based form, reporting through ConsultarCreditosCompleted.
    ''' </summary>
    Public Overloads Sub ConsultarCreditosAsync(ByVal usuario As String, ByVal password As String, ByVal userState As Object)
        If (Me.ConsultarCreditosOperationCompleted Is Nothing) Then
            Me.ConsultarCreditosOperationCompleted = AddressOf Me.OnConsultarCreditosOperationCompleted
        End If
        Me.InvokeAsync("ConsultarCreditos", New Object() {usuario, password}, Me.ConsultarCreditosOperationCompleted, userState)
    End Sub
    
    Private Sub OnConsultarCreditosOperationCompleted(ByVal arg As Object)
        If (Not (Me.ConsultarCreditosCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ConsultarCreditosCompleted(Me, New ConsultarCreditosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Date and Integer cannot be Nothing, so each has a ...Specified flag. Under the XmlSerializer
    ''' convention the flag decides whether its value is written, and XmlIgnore keeps the flag
    ''' itself out of the XML.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarComprobantes", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ConsultarComprobantes(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, ByVal fechaInicial As Date, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal fechaInicialSpecified As Boolean, ByVal fechaFinal As Date, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal fechaFinalSpecified As Boolean, ByVal filaInicial As Integer, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal filaInicialSpecified As Boolean) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaReporte
        ' Example: filaInicial 50 with filaInicialSpecified False sends no filaInicial element at
        ' all. With the flag True, the element carries 50. The date values follow the same rule,
        ' so a caller who forgets to set a flag to True silently drops that filter.
        Dim results() As Object = Me.Invoke("ConsultarComprobantes", New Object() {usuario, password, fechaInicial, fechaInicialSpecified, fechaFinal, fechaFinalSpecified, filaInicial, filaInicialSpecified})
        Return CType(results(0),RespuestaReporte)
    End Function
    
    Public Function BeginConsultarComprobantes(ByVal usuario As String, ByVal password As String, ByVal fechaInicial As Date, ByVal fechaInicialSpecified As Boolean, ByVal fechaFinal As Date, ByVal fechaFinalSpecified As Boolean, ByVal filaInicial As Integer, ByVal filaInicialSpecified As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The flags must stay next to their values in this array, since Invoke maps entries by
        ' position to the eight declared parameters.
        Return Me.BeginInvoke("ConsultarComprobantes", New Object() {usuario, password, fechaInicial, fechaInicialSpecified, fechaFinal, fechaFinalSpecified, filaInicial, filaInicialSpecified}, callback, asyncState)
    End Function
    
    Public Function EndConsultarComprobantes(ByVal asyncResult As System.IAsyncResult) As RespuestaReporte
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The reply is RespuestaReporte, the only operation here that returns this type.
        Return CType(results(0),RespuestaReporte)
    End Function
    
    Public Overloads Sub ConsultarComprobantesAsync(ByVal usuario As String, ByVal password As String, ByVal fechaInicial As Date, ByVal fechaInicialSpecified As Boolean, ByVal fechaFinal As Date, ByVal fechaFinalSpecified As Boolean, ByVal filaInicial As Integer, ByVal filaInicialSpecified As Boolean)
        Me.ConsultarComprobantesAsync(usuario, password, fechaInicial, fechaInicialSpecified, fechaFinal, fechaFinalSpecified, filaInicial, filaInicialSpecified, Nothing)
    End Sub
    
    ''' <summary>
    ''' The Specified flags keep the same meaning in the event-based form.
    ''' </summary>
    Public Overloads Sub ConsultarComprobantesAsync(ByVal usuario As String, ByVal password As String, ByVal fechaInicial As Date, ByVal fechaInicialSpecified As Boolean, ByVal fechaFinal As Date, ByVal fechaFinalSpecified As Boolean, ByVal filaInicial As Integer, ByVal filaInicialSpecified As Boolean, ByVal userState As Object)
        If (Me.ConsultarComprobantesOperationCompleted Is Nothing) Then
            Me.ConsultarComprobantesOperationCompleted = AddressOf Me.OnConsultarComprobantesOperationCompleted
        End If
        Me.InvokeAsync("ConsultarComprobantes", New Object() {usuario, password, fechaInicial, fechaInicialSpecified, fechaFinal, fechaFinalSpecified, filaInicial, filaInicialSpecified}, Me.ConsultarComprobantesOperationCompleted, userState)
    End Sub
    
    Private Sub OnConsultarComprobantesOperationCompleted(ByVal arg As Object)
        ' Same pattern as the other handlers; nothing is raised when
        ' ConsultarComprobantesCompleted has no handler.
        If (Not (Me.ConsultarComprobantesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ConsultarComprobantesCompleted(Me, New ConsultarComprobantesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Public wrapper over the base class's protected CancelAsync, so code using this class can
    ''' stop a pending ...Async call by the userState given when it started. The matching
    ''' ...Completed event still fires, with Cancelled set. Calls started through the Begin methods
    ''' are not tracked by userState and are not affected.
    ''' </summary>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        MyBase.CancelAsync(userState)
    End Sub
End Class
