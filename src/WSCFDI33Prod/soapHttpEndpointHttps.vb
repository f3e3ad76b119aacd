' Wraps a remote SOAP service reached over HTTP so that each of its twelve operations can be
' called like a local method, with usuario sent as a plain parameter on every call. Every
' operation comes in three styles that build the same ordered argument array: a blocking call
' through Invoke, a Begin/End pair around an IAsyncResult, and an *Async call whose outcome comes
' back through a matching *Completed event. The address set in the constructor is shared by all
' calls, and the event style keeps one lazily created callback field per operation. Each Begin
' must be paired with its End on the same IAsyncResult, and CancelAsync takes the userState that
' was given to an *Async call.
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
    ''' Binds the class to the service binding name and namespace given here, which each
    ''' SoapDocumentMethodAttribute below repeats as its request and response namespace.
    ''' DebuggerStepThrough makes the debugger step over these members rather than into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="soapHttpEndpointHttps", [Namespace]:="http://tempuri.org/")>  _
    Public Class soapHttpEndpointHttps
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Holds the delegate handed to InvokeAsync for TimbrarCFDI. It stays Nothing until the
        ''' first TimbrarCFDIAsync call creates it, and that same delegate is then reused for every
        ''' later call on this instance.
        ''' </summary>
        Private TimbrarCFDIOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for CancelarCFDIAsync, created on first use and then reused in the
        ''' same way as the field above.
        ''' </summary>
        Private CancelarCFDIOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for CancelacionAsincronaAsync, kept apart from the CancelarCFDI one
        ''' so that each operation raises its own event.
        ''' </summary>
        Private CancelacionAsincronaOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for EstatusCancelacionAsincronaAsync, filled in lazily by that
        ''' method.
        ''' </summary>
        Private EstatusCancelacionAsincronaOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for ObtenerPDFAsync, filled in lazily by that method.
        ''' </summary>
        Private ObtenerPDFOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for ObtenerAcuseEnvioAsync, filled in lazily by that method.
        ''' </summary>
        Private ObtenerAcuseEnvioOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for ObtenerAcuseCancelacionAsync, filled in lazily by that method.
        ''' </summary>
        Private ObtenerAcuseCancelacionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for CambiarPasswordAsync, filled in lazily by that method.
        ''' </summary>
        Private CambiarPasswordOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for ConsultarComplementoTimbreAsync, filled in lazily by that
        ''' method.
        ''' </summary>
        Private ConsultarComplementoTimbreOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for ConsultarTimbrePorReferenciaAsync, filled in lazily by that
        ''' method.
        ''' </summary>
        Private ConsultarTimbrePorReferenciaOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for ConsultarCreditosAsync, filled in lazily by that method.
        ''' </summary>
        Private ConsultarCreditosOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for ConsultarComprobantesAsync, filled in lazily by that method.
        ''' </summary>
        Private ConsultarComprobantesOperationCompleted As System.Threading.SendOrPostCallback
        
        '''<remarks/>
        Public Sub New(ByVal URL As String)
            ' The base protocol object has to exist before Url can be assigned, because Url is a
            ' property of the base class.
            MyBase.New
            ' All three call styles post to this Url, so the caller chooses the endpoint here.
            ' Assigning Url again later only affects requests that start after the change.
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
            ' Invoke finds this method's SOAP metadata by the name string, so the string must
            ' match the method name exactly. The array must keep the parameter order. With
            ' IsNullable true, a parameter passed as Nothing is sent as a nil element instead of
            ' being left out. A SOAP fault from the service surfaces here as a SoapException, and
            ' a transport failure as a WebException.
            Dim results() As Object = Me.Invoke("TimbrarCFDI", New Object() {usuario, password, cadenaXML, referencia})
            ' Element 0 holds the deserialized return element. A nil return comes back as Nothing,
            ' and CType passes Nothing through, so callers should check for it before reading
            ' members of RespuestaTFD33.
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Function BeginTimbrarCFDI(ByVal usuario As String, ByVal password As String, ByVal cadenaXML As String, ByVal referencia As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Returns as soon as the request has started. The callback may run on a different
            ' thread from the caller, and EndTimbrarCFDI must still be called with the returned
            ' IAsyncResult to get the result or the error.
            Return Me.BeginInvoke("TimbrarCFDI", New Object() {usuario, password, cadenaXML, referencia}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndTimbrarCFDI(ByVal asyncResult As System.IAsyncResult) As RespuestaTFD33
            ' EndInvoke waits if the call is still running. It rethrows any fault or transport
            ' error here rather than in BeginTimbrarCFDI.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Unpacks the result in the same way as the blocking TimbrarCFDI, so both styles give
            ' the same RespuestaTFD33 for the same reply.
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Overloads Sub TimbrarCFDIAsync(ByVal usuario As String, ByVal password As String, ByVal cadenaXML As String, ByVal referencia As String)
            ' Passes Nothing as userState, so handlers of TimbrarCFDICompleted cannot use
            ' UserState to tell apart several of these calls that run at once.
            Me.TimbrarCFDIAsync(usuario, password, cadenaXML, referencia, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub TimbrarCFDIAsync(ByVal usuario As String, ByVal password As String, ByVal cadenaXML As String, ByVal referencia As String, ByVal userState As Object)
            ' The delegate is built only on the first asynchronous call. Without it, InvokeAsync
            ' would get no callback and TimbrarCFDICompleted would never be raised.
            If (Me.TimbrarCFDIOperationCompleted Is Nothing) Then
                Me.TimbrarCFDIOperationCompleted = AddressOf Me.OnTimbrarCFDIOperationCompleted
            End If
            ' InvokeAsync captures the caller's synchronization context, so
            ' OnTimbrarCFDIOperationCompleted runs back on that context, for example the UI thread
            ' of a Windows Forms caller. userState is the key that CancelAsync uses to find this
            ' call.
            Me.InvokeAsync("TimbrarCFDI", New Object() {usuario, password, cadenaXML, referencia}, Me.TimbrarCFDIOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the base class's completion data for TimbrarCFDI and turns it into the typed
        ''' event args for TimbrarCFDICompleted.
        ''' </summary>
        Private Sub OnTimbrarCFDIOperationCompleted(ByVal arg As Object)
            ' TimbrarCFDICompletedEvent is the hidden backing field that the event declaration
            ' creates. Checking it skips the cast and the args allocation when no handler is
            ' attached.
            If (Not (Me.TimbrarCFDICompletedEvent) Is Nothing) Then
                ' The base class always hands this callback an InvokeCompletedEventArgs, so the
                ' cast holds for any arg that InvokeAsync delivers.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed on unchanged alongside the raw Results array, so
                ' a handler must check them before it reads the result.
                RaiseEvent TimbrarCFDICompleted(Me, New TimbrarCFDICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/CancelarCFDI", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CancelarCFDI(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal rFCEmisor As String, <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.microsoft.com/2003/10/Serialization/Arrays")> ByVal listaCFDI() As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal clavePrivada_Base64 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordClavePrivada As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaCancelacion
            ' listaCFDI is sent as a wrapper element with one item element per string, in the
            ' array namespace named on the parameter. Nothing is sent as a nil wrapper, and an
            ' empty array as an empty wrapper. clavePrivada_Base64 and passwordClavePrivada travel
            ' as plain strings inside the request body.
            Dim results() As Object = Me.Invoke("CancelarCFDI", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada})
            ' A nil reply gives Nothing rather than an empty RespuestaCancelacion.
            Return CType(results(0),RespuestaCancelacion)
        End Function
        
        '''<remarks/>
        Public Function BeginCancelarCFDI(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As String, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Builds the same six-element array as CancelarCFDI. listaCFDI is handed over as the
            ' caller's own array object, so changing it before the request is written could change
            ' what gets sent.
            Return Me.BeginInvoke("CancelarCFDI", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndCancelarCFDI(ByVal asyncResult As System.IAsyncResult) As RespuestaCancelacion
            ' Any fault from the service is rethrown here, not in BeginCancelarCFDI.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Cast to RespuestaCancelacion, the same type that the blocking CancelarCFDI returns.
            Return CType(results(0),RespuestaCancelacion)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CancelarCFDIAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As String, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String)
            ' Forwards with a Nothing userState.
            Me.CancelarCFDIAsync(usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CancelarCFDIAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As String, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String, ByVal userState As Object)
            ' Creates the CancelarCFDI completion delegate once per instance.
            If (Me.CancelarCFDIOperationCompleted Is Nothing) Then
                Me.CancelarCFDIOperationCompleted = AddressOf Me.OnCancelarCFDIOperationCompleted
            End If
            ' The argument order here must match CancelarCFDI exactly, because both calls resolve
            ' to the same SOAP method metadata by name.
            Me.InvokeAsync("CancelarCFDI", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada}, Me.CancelarCFDIOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the raw completion into CancelarCFDICompletedEventArgs for CancelarCFDICompleted.
        ''' </summary>
        Private Sub OnCancelarCFDIOperationCompleted(ByVal arg As Object)
            ' Skips all work when CancelarCFDICompleted has no handler.
            If (Not (Me.CancelarCFDICompletedEvent) Is Nothing) Then
                ' The cast relies on the base class always posting an InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied into the args in this order,
                ' which the constructor of CancelarCFDICompletedEventArgs expects.
                RaiseEvent CancelarCFDICompleted(Me, New CancelarCFDICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/CancelacionAsincrona", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CancelacionAsincrona(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal rFCEmisor As String, <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.microsoft.com/2003/10/Serialization/Arrays")> ByVal listaCFDI() As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal clavePrivada_Base64 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordClavePrivada As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaCancelacionAsincrona
            ' Takes the same six arguments, with the same array handling for listaCFDI, as
            ' CancelarCFDI, but goes to a different SOAP action and returns
            ' RespuestaCancelacionAsincrona. The two operations cannot be swapped without changing
            ' how callers read the reply.
            Dim results() As Object = Me.Invoke("CancelacionAsincrona", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada})
            ' Element 0 is the only return value, and a nil reply becomes Nothing.
            Return CType(results(0),RespuestaCancelacionAsincrona)
        End Function
        
        '''<remarks/>
        Public Function BeginCancelacionAsincrona(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As String, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts CancelacionAsincrona without blocking. The result is only available through
            ' EndCancelacionAsincrona.
            Return Me.BeginInvoke("CancelacionAsincrona", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndCancelacionAsincrona(ByVal asyncResult As System.IAsyncResult) As RespuestaCancelacionAsincrona
            ' Waits for completion if needed and rethrows any failure from the call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Unpacks the reply the same way as the blocking version.
            Return CType(results(0),RespuestaCancelacionAsincrona)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CancelacionAsincronaAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As String, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String)
            ' Forwards with a Nothing userState.
            Me.CancelacionAsincronaAsync(usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CancelacionAsincronaAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As String, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String, ByVal userState As Object)
            ' Lazy creation of the completion delegate, kept separate from the CancelarCFDI field
            ' so that each operation raises only its own event.
            If (Me.CancelacionAsincronaOperationCompleted Is Nothing) Then
                Me.CancelacionAsincronaOperationCompleted = AddressOf Me.OnCancelacionAsincronaOperationCompleted
            End If
            ' The completion is marshalled to the caller's captured context before
            ' OnCancelacionAsincronaOperationCompleted runs.
            Me.InvokeAsync("CancelacionAsincrona", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada}, Me.CancelacionAsincronaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises CancelacionAsincronaCompleted from the base class's completion data.
        ''' </summary>
        Private Sub OnCancelacionAsincronaOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when no handler is attached.
            If (Not (Me.CancelacionAsincronaCompletedEvent) Is Nothing) Then
                ' The base class supplies an InvokeCompletedEventArgs here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A handler must check Error and Cancelled before reading the result from the
                ' args.
                RaiseEvent CancelacionAsincronaCompleted(Me, New CancelacionAsincronaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/EstatusCancelacionAsincrona", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EstatusCancelacionAsincrona(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal referencia As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaEstatusCancelacionAsincrona
            ' referencia is the only input beyond the credentials. It is sent as a nil element
            ' when Nothing is passed.
            Dim results() As Object = Me.Invoke("EstatusCancelacionAsincrona", New Object() {usuario, password, referencia})
            ' Cast to RespuestaEstatusCancelacionAsincrona; a nil reply gives Nothing.
            Return CType(results(0),RespuestaEstatusCancelacionAsincrona)
        End Function
        
        '''<remarks/>
        Public Function BeginEstatusCancelacionAsincrona(ByVal usuario As String, ByVal password As String, ByVal referencia As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Three-element argument array, in the same order as the blocking call.
            Return Me.BeginInvoke("EstatusCancelacionAsincrona", New Object() {usuario, password, referencia}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndEstatusCancelacionAsincrona(ByVal asyncResult As System.IAsyncResult) As RespuestaEstatusCancelacionAsincrona
            ' Waits for the reply and rethrows any failure from the call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same unpacking as EstatusCancelacionAsincrona.
            Return CType(results(0),RespuestaEstatusCancelacionAsincrona)
        End Function
        
        '''<remarks/>
        Public Overloads Sub EstatusCancelacionAsincronaAsync(ByVal usuario As String, ByVal password As String, ByVal referencia As String)
            ' Forwards with a Nothing userState.
            Me.EstatusCancelacionAsincronaAsync(usuario, password, referencia, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub EstatusCancelacionAsincronaAsync(ByVal usuario As String, ByVal password As String, ByVal referencia As String, ByVal userState As Object)
            ' Creates the completion delegate on first use.
            If (Me.EstatusCancelacionAsincronaOperationCompleted Is Nothing) Then
                Me.EstatusCancelacionAsincronaOperationCompleted = AddressOf Me.OnEstatusCancelacionAsincronaOperationCompleted
            End If
            ' userState is stored with the pending call so that CancelAsync can find it and the
            ' completion event can hand it back.
            Me.InvokeAsync("EstatusCancelacionAsincrona", New Object() {usuario, password, referencia}, Me.EstatusCancelacionAsincronaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises EstatusCancelacionAsincronaCompleted for a finished asynchronous call.
        ''' </summary>
        Private Sub OnEstatusCancelacionAsincronaOperationCompleted(ByVal arg As Object)
            ' The event is raised only when a handler is attached.
            If (Not (Me.EstatusCancelacionAsincronaCompletedEvent) Is Nothing) Then
                ' The base class always posts an InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array is handed to EstatusCancelacionAsincronaCompletedEventArgs
                ' without being unpacked here.
                RaiseEvent EstatusCancelacionAsincronaCompleted(Me, New EstatusCancelacionAsincronaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ObtenerPDF", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerPDF(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uUID As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal LogoBase64 As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' LogoBase64 is sent as the string it is given; no encoding or size check is made on
            ' this side. Like every other parameter, it becomes a nil element when Nothing.
            Dim results() As Object = Me.Invoke("ObtenerPDF", New Object() {usuario, password, uUID, LogoBase64})
            ' The reply uses the shared RespuestaTFD33 type, the same one that TimbrarCFDI and the
            ' Obtener and Consultar operations return.
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Function BeginObtenerPDF(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal LogoBase64 As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Four-element argument array: credentials, uUID, then LogoBase64.
            Return Me.BeginInvoke("ObtenerPDF", New Object() {usuario, password, uUID, LogoBase64}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndObtenerPDF(ByVal asyncResult As System.IAsyncResult) As RespuestaTFD33
            ' Waits for the reply and rethrows any failure from the call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Unpacks element 0 just like ObtenerPDF.
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtenerPDFAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal LogoBase64 As String)
            ' Forwards with a Nothing userState.
            Me.ObtenerPDFAsync(usuario, password, uUID, LogoBase64, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtenerPDFAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal LogoBase64 As String, ByVal userState As Object)
            ' The completion delegate is created once and reused.
            If (Me.ObtenerPDFOperationCompleted Is Nothing) Then
                Me.ObtenerPDFOperationCompleted = AddressOf Me.OnObtenerPDFOperationCompleted
            End If
            ' Starts the request and returns at once. The outcome arrives through
            ' ObtenerPDFCompleted.
            Me.InvokeAsync("ObtenerPDF", New Object() {usuario, password, uUID, LogoBase64}, Me.ObtenerPDFOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises ObtenerPDFCompleted for a finished ObtenerPDFAsync call.
        ''' </summary>
        Private Sub OnObtenerPDFOperationCompleted(ByVal arg As Object)
            ' Nothing happens when no handler is attached.
            If (Not (Me.ObtenerPDFCompletedEvent) Is Nothing) Then
                ' Cast of the base class's completion data.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed through for the handler to check.
                RaiseEvent ObtenerPDFCompleted(Me, New ObtenerPDFCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ObtenerAcuseEnvio", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerAcuseEnvio(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uUID As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' Looks up by uUID alone besides the credentials, and returns RespuestaTFD33.
            Dim results() As Object = Me.Invoke("ObtenerAcuseEnvio", New Object() {usuario, password, uUID})
            ' A nil reply gives Nothing.
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Function BeginObtenerAcuseEnvio(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Three-element argument array, in the same order as ObtenerAcuseEnvio.
            Return Me.BeginInvoke("ObtenerAcuseEnvio", New Object() {usuario, password, uUID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndObtenerAcuseEnvio(ByVal asyncResult As System.IAsyncResult) As RespuestaTFD33
            ' Waits and rethrows, as the other End methods do.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same cast as the blocking call.
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtenerAcuseEnvioAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String)
            ' Forwards with a Nothing userState.
            Me.ObtenerAcuseEnvioAsync(usuario, password, uUID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtenerAcuseEnvioAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal userState As Object)
            ' Lazy one-time creation of the delegate.
            If (Me.ObtenerAcuseEnvioOperationCompleted Is Nothing) Then
                Me.ObtenerAcuseEnvioOperationCompleted = AddressOf Me.OnObtenerAcuseEnvioOperationCompleted
            End If
            ' Starts the request. The result comes back through ObtenerAcuseEnvioCompleted on the
            ' captured context.
            Me.InvokeAsync("ObtenerAcuseEnvio", New Object() {usuario, password, uUID}, Me.ObtenerAcuseEnvioOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises ObtenerAcuseEnvioCompleted from the completion data.
        ''' </summary>
        Private Sub OnObtenerAcuseEnvioOperationCompleted(ByVal arg As Object)
            ' Skipped when no handler is attached.
            If (Not (Me.ObtenerAcuseEnvioCompletedEvent) Is Nothing) Then
                ' The base class supplies InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The args carry the raw results together with the error, cancellation and state
                ' values.
                RaiseEvent ObtenerAcuseEnvioCompleted(Me, New ObtenerAcuseEnvioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ObtenerAcuseCancelacion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerAcuseCancelacion(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uUID As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' Same inputs and reply type as ObtenerAcuseEnvio, but a different SOAP action string,
            ' so the two cannot be told apart by their signatures.
            Dim results() As Object = Me.Invoke("ObtenerAcuseCancelacion", New Object() {usuario, password, uUID})
            ' A nil reply gives Nothing.
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Function BeginObtenerAcuseCancelacion(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Three-element argument array for the Begin/End style.
            Return Me.BeginInvoke("ObtenerAcuseCancelacion", New Object() {usuario, password, uUID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndObtenerAcuseCancelacion(ByVal asyncResult As System.IAsyncResult) As RespuestaTFD33
            ' Waits and rethrows.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Unpacks the result like ObtenerAcuseCancelacion.
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtenerAcuseCancelacionAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String)
            ' Forwards with a Nothing userState.
            Me.ObtenerAcuseCancelacionAsync(usuario, password, uUID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtenerAcuseCancelacionAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal userState As Object)
            ' The delegate is created on first use.
            If (Me.ObtenerAcuseCancelacionOperationCompleted Is Nothing) Then
                Me.ObtenerAcuseCancelacionOperationCompleted = AddressOf Me.OnObtenerAcuseCancelacionOperationCompleted
            End If
            ' Starts the request; ObtenerAcuseCancelacionCompleted reports the outcome.
            Me.InvokeAsync("ObtenerAcuseCancelacion", New Object() {usuario, password, uUID}, Me.ObtenerAcuseCancelacionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises ObtenerAcuseCancelacionCompleted.
        ''' </summary>
        Private Sub OnObtenerAcuseCancelacionOperationCompleted(ByVal arg As Object)
            ' No handler means no args object is built.
            If (Not (Me.ObtenerAcuseCancelacionCompletedEvent) Is Nothing) Then
                ' Cast of the base class's completion data.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers must check Error and Cancelled before reading the result.
                RaiseEvent ObtenerAcuseCancelacionCompleted(Me, New ObtenerAcuseCancelacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/CambiarPassword", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CambiarPassword(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordActual As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordNuevo As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' Unlike the other operations, the second and third parameters here are the current
            ' and the new password. The parameter order in the array decides which element each
            ' value fills, so swapping them would swap the passwords on the wire.
            Dim results() As Object = Me.Invoke("CambiarPassword", New Object() {usuario, passwordActual, passwordNuevo})
            ' The reply is the shared RespuestaTFD33 type.
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Function BeginCambiarPassword(ByVal usuario As String, ByVal passwordActual As String, ByVal passwordNuevo As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Keeps passwordActual before passwordNuevo, as the blocking call does.
            Return Me.BeginInvoke("CambiarPassword", New Object() {usuario, passwordActual, passwordNuevo}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndCambiarPassword(ByVal asyncResult As System.IAsyncResult) As RespuestaTFD33
            ' Waits and rethrows.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same cast as CambiarPassword.
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CambiarPasswordAsync(ByVal usuario As String, ByVal passwordActual As String, ByVal passwordNuevo As String)
            ' Forwards with a Nothing userState.
            Me.CambiarPasswordAsync(usuario, passwordActual, passwordNuevo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CambiarPasswordAsync(ByVal usuario As String, ByVal passwordActual As String, ByVal passwordNuevo As String, ByVal userState As Object)
            ' The delegate is created on first use.
            If (Me.CambiarPasswordOperationCompleted Is Nothing) Then
                Me.CambiarPasswordOperationCompleted = AddressOf Me.OnCambiarPasswordOperationCompleted
            End If
            ' Same argument order as CambiarPassword. The outcome comes through
            ' CambiarPasswordCompleted.
            Me.InvokeAsync("CambiarPassword", New Object() {usuario, passwordActual, passwordNuevo}, Me.CambiarPasswordOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises CambiarPasswordCompleted.
        ''' </summary>
        Private Sub OnCambiarPasswordOperationCompleted(ByVal arg As Object)
            ' Skipped when no handler is attached.
            If (Not (Me.CambiarPasswordCompletedEvent) Is Nothing) Then
                ' The base class supplies InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed through unchanged.
                RaiseEvent CambiarPasswordCompleted(Me, New CambiarPasswordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarComplementoTimbre", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarComplementoTimbre(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uUID As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' Queries by uUID and returns RespuestaTFD33.
            Dim results() As Object = Me.Invoke("ConsultarComplementoTimbre", New Object() {usuario, password, uUID})
            ' A nil reply gives Nothing.
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Function BeginConsultarComplementoTimbre(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Three-element argument array.
            Return Me.BeginInvoke("ConsultarComplementoTimbre", New Object() {usuario, password, uUID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndConsultarComplementoTimbre(ByVal asyncResult As System.IAsyncResult) As RespuestaTFD33
            ' Waits and rethrows.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same unpacking as the blocking call.
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ConsultarComplementoTimbreAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String)
            ' Forwards with a Nothing userState.
            Me.ConsultarComplementoTimbreAsync(usuario, password, uUID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ConsultarComplementoTimbreAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal userState As Object)
            ' The delegate is created on first use.
            If (Me.ConsultarComplementoTimbreOperationCompleted Is Nothing) Then
                Me.ConsultarComplementoTimbreOperationCompleted = AddressOf Me.OnConsultarComplementoTimbreOperationCompleted
            End If
            ' Starts the request; the outcome arrives through ConsultarComplementoTimbreCompleted.
            Me.InvokeAsync("ConsultarComplementoTimbre", New Object() {usuario, password, uUID}, Me.ConsultarComplementoTimbreOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises ConsultarComplementoTimbreCompleted.
        ''' </summary>
        Private Sub OnConsultarComplementoTimbreOperationCompleted(ByVal arg As Object)
            ' Skipped when no handler is attached.
            If (Not (Me.ConsultarComplementoTimbreCompletedEvent) Is Nothing) Then
                ' Cast of the base class's completion data.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw results are handed over for the args class to unpack.
                RaiseEvent ConsultarComplementoTimbreCompleted(Me, New ConsultarComplementoTimbreCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarTimbrePorReferencia", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarTimbrePorReferencia(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal referencia As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' Looks up by referencia instead of uUID.
            Dim results() As Object = Me.Invoke("ConsultarTimbrePorReferencia", New Object() {usuario, password, referencia})
            ' A nil reply gives Nothing.
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Function BeginConsultarTimbrePorReferencia(ByVal usuario As String, ByVal password As String, ByVal referencia As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Three-element argument array.
            Return Me.BeginInvoke("ConsultarTimbrePorReferencia", New Object() {usuario, password, referencia}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndConsultarTimbrePorReferencia(ByVal asyncResult As System.IAsyncResult) As RespuestaTFD33
            ' Waits and rethrows.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same cast as ConsultarTimbrePorReferencia.
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ConsultarTimbrePorReferenciaAsync(ByVal usuario As String, ByVal password As String, ByVal referencia As String)
            ' Forwards with a Nothing userState.
            Me.ConsultarTimbrePorReferenciaAsync(usuario, password, referencia, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ConsultarTimbrePorReferenciaAsync(ByVal usuario As String, ByVal password As String, ByVal referencia As String, ByVal userState As Object)
            ' The delegate is created on first use.
            If (Me.ConsultarTimbrePorReferenciaOperationCompleted Is Nothing) Then
                Me.ConsultarTimbrePorReferenciaOperationCompleted = AddressOf Me.OnConsultarTimbrePorReferenciaOperationCompleted
            End If
            ' Starts the request; ConsultarTimbrePorReferenciaCompleted reports the outcome.
            Me.InvokeAsync("ConsultarTimbrePorReferencia", New Object() {usuario, password, referencia}, Me.ConsultarTimbrePorReferenciaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises ConsultarTimbrePorReferenciaCompleted.
        ''' </summary>
        Private Sub OnConsultarTimbrePorReferenciaOperationCompleted(ByVal arg As Object)
            ' Skipped when no handler is attached.
            If (Not (Me.ConsultarTimbrePorReferenciaCompletedEvent) Is Nothing) Then
                ' The base class supplies InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers check Error and Cancelled first.
                RaiseEvent ConsultarTimbrePorReferenciaCompleted(Me, New ConsultarTimbrePorReferenciaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarCreditos", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarCreditos(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaCreditos
            ' The only operation that takes nothing but the credentials, and the only one that
            ' returns RespuestaCreditos.
            Dim results() As Object = Me.Invoke("ConsultarCreditos", New Object() {usuario, password})
            ' A nil reply gives Nothing.
            Return CType(results(0),RespuestaCreditos)
        End Function
        
        '''<remarks/>
        Public Function BeginConsultarCreditos(ByVal usuario As String, ByVal password As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Two-element argument array.
            Return Me.BeginInvoke("ConsultarCreditos", New Object() {usuario, password}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndConsultarCreditos(ByVal asyncResult As System.IAsyncResult) As RespuestaCreditos
            ' Waits and rethrows.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same cast as ConsultarCreditos.
            Return CType(results(0),RespuestaCreditos)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ConsultarCreditosAsync(ByVal usuario As String, ByVal password As String)
            ' Forwards with a Nothing userState.
            Me.ConsultarCreditosAsync(usuario, password, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ConsultarCreditosAsync(ByVal usuario As String, ByVal password As String, ByVal userState As Object)
            ' The delegate is created on first use.
            If (Me.ConsultarCreditosOperationCompleted Is Nothing) Then
                Me.ConsultarCreditosOperationCompleted = AddressOf Me.OnConsultarCreditosOperationCompleted
            End If
            ' Starts the request; the outcome comes through ConsultarCreditosCompleted.
            Me.InvokeAsync("ConsultarCreditos", New Object() {usuario, password}, Me.ConsultarCreditosOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises ConsultarCreditosCompleted.
        ''' </summary>
        Private Sub OnConsultarCreditosOperationCompleted(ByVal arg As Object)
            ' Skipped when no handler is attached.
            If (Not (Me.ConsultarCreditosCompletedEvent) Is Nothing) Then
                ' Cast of the base class's completion data.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed through unchanged.
                RaiseEvent ConsultarCreditosCompleted(Me, New ConsultarCreditosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarComprobantes", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarComprobantes(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, ByVal fechaInicial As Date, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal fechaInicialSpecified As Boolean, ByVal fechaFinal As Date, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal fechaFinalSpecified As Boolean, ByVal filaInicial As Integer, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal filaInicialSpecified As Boolean) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaReporte
            ' Each value parameter has a Specified flag that is not sent itself; the flag only
            ' decides whether its partner element is written. With filaInicial 50 and
            ' filaInicialSpecified False, no filaInicial element is sent and the 50 is dropped.
            ' Dates go out as xs:dateTime, where a Local Kind carries the machine's UTC offset and
            ' an Unspecified Kind carries none.
            Dim results() As Object = Me.Invoke("ConsultarComprobantes", New Object() {usuario, password, fechaInicial, fechaInicialSpecified, fechaFinal, fechaFinalSpecified, filaInicial, filaInicialSpecified})
            ' Cast to RespuestaReporte; a nil reply gives Nothing.
            Return CType(results(0),RespuestaReporte)
        End Function
        
        '''<remarks/>
        Public Function BeginConsultarComprobantes(ByVal usuario As String, ByVal password As String, ByVal fechaInicial As Date, ByVal fechaInicialSpecified As Boolean, ByVal fechaFinal As Date, ByVal fechaFinalSpecified As Boolean, ByVal filaInicial As Integer, ByVal filaInicialSpecified As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The flags must stay directly after their values, in the same eight-element order as
            ' the blocking call.
            Return Me.BeginInvoke("ConsultarComprobantes", New Object() {usuario, password, fechaInicial, fechaInicialSpecified, fechaFinal, fechaFinalSpecified, filaInicial, filaInicialSpecified}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndConsultarComprobantes(ByVal asyncResult As System.IAsyncResult) As RespuestaReporte
            ' Waits and rethrows.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same cast as ConsultarComprobantes.
            Return CType(results(0),RespuestaReporte)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ConsultarComprobantesAsync(ByVal usuario As String, ByVal password As String, ByVal fechaInicial As Date, ByVal fechaInicialSpecified As Boolean, ByVal fechaFinal As Date, ByVal fechaFinalSpecified As Boolean, ByVal filaInicial As Integer, ByVal filaInicialSpecified As Boolean)
            ' Forwards all eight values with a Nothing userState.
            Me.ConsultarComprobantesAsync(usuario, password, fechaInicial, fechaInicialSpecified, fechaFinal, fechaFinalSpecified, filaInicial, filaInicialSpecified, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ConsultarComprobantesAsync(ByVal usuario As String, ByVal password As String, ByVal fechaInicial As Date, ByVal fechaInicialSpecified As Boolean, ByVal fechaFinal As Date, ByVal fechaFinalSpecified As Boolean, ByVal filaInicial As Integer, ByVal filaInicialSpecified As Boolean, ByVal userState As Object)
            ' The delegate is created on first use.
            If (Me.ConsultarComprobantesOperationCompleted Is Nothing) Then
                Me.ConsultarComprobantesOperationCompleted = AddressOf Me.OnConsultarComprobantesOperationCompleted
            End If
            ' The Specified flags work the same way here as in the blocking call, because both use
            ' the same SOAP method metadata.
            Me.InvokeAsync("ConsultarComprobantes", New Object() {usuario, password, fechaInicial, fechaInicialSpecified, fechaFinal, fechaFinalSpecified, filaInicial, filaInicialSpecified}, Me.ConsultarComprobantesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises ConsultarComprobantesCompleted.
        ''' </summary>
        Private Sub OnConsultarComprobantesOperationCompleted(ByVal arg As Object)
            ' Skipped when no handler is attached.
            If (Not (Me.ConsultarComprobantesCompletedEvent) Is Nothing) Then
                ' The base class supplies InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A handler must check Error and Cancelled before reading the report from the
                ' args.
                RaiseEvent ConsultarComprobantesCompleted(Me, New ConsultarComprobantesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Shadows hides the base member by name and simply forwards to it. Only calls started
            ' through one of the *Async methods with an equal userState are affected; blocking
            ' calls and Begin/End calls are untouched.
            MyBase.CancelAsync(userState)
        End Sub
    End Class
    
End Namespace
