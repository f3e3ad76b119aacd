' Calls a SOAP web service that exposes eighteen operations, each through one blocking method and
' two event-based asynchronous overloads. A blocking call packs its arguments into an object array
' in the order the service expects. It hands them to the base Invoke, which sends a
' document/literal request wrapped in an element named after the operation, and the method casts
' the first returned value to the response type. An asynchronous call lazily caches a completion
' delegate and starts the request with InvokeAsync. The base class later passes
' InvokeCompletedEventArgs to a private handler, which rewraps them in an operation-specific args
' object and raises the public Completed event. The Url and UseDefaultCredentials properties are
' shadowed and share one flag, so that credentials switched on for a local endpoint are switched
' off again when the endpoint moves elsewhere.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsCFDIFEL33
    
    ''' <summary>
    ''' The binding name and namespace here must match what the service declares, because they form
    ''' the SOAP action and element qualification of every request below. XmlInclude registers
    ''' RespuestaBase with the XmlSerializer so the proxy can read an element of that type when the
    ''' response marks it through xsi:type. DebuggerStepThrough makes the debugger step over these
    ''' members. DesignerCategory("code") opens the class in the code editor rather than a designer
    ''' surface.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="soapHttpEndpoint", [Namespace]:="http://tempuri.org/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaBase))>  _
    Public Class soapHttpEndpoint
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion delegate for TimbrarCFDI asynchronous calls. It stays Nothing until the first
        ''' TimbrarCFDIAsync call creates it, and every later call reuses that same instance instead
        ''' of allocating a new delegate.
        ''' </summary>
        Private TimbrarCFDIOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for CancelarCFDI; created on the first CancelarCFDIAsync call
        ''' and pointed at OnCancelarCFDIOperationCompleted.
        ''' </summary>
        Private CancelarCFDIOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for CancelacionAsincrona, filled lazily by
        ''' CancelacionAsincronaAsync.
        ''' </summary>
        Private CancelacionAsincronaOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for EstatusCancelacionAsincrona, filled lazily by its
        ''' asynchronous overload.
        ''' </summary>
        Private EstatusCancelacionAsincronaOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for ObtenerPDF, filled lazily by ObtenerPDFAsync.
        ''' </summary>
        Private ObtenerPDFOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for ObtenerAcuseEnvio, filled lazily by its asynchronous
        ''' overload.
        ''' </summary>
        Private ObtenerAcuseEnvioOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for ObtenerAcuseCancelacion, filled lazily by its
        ''' asynchronous overload.
        ''' </summary>
        Private ObtenerAcuseCancelacionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for CambiarPassword, filled lazily by CambiarPasswordAsync.
        ''' </summary>
        Private CambiarPasswordOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for ConsultarComplementoTimbre, filled lazily by its
        ''' asynchronous overload.
        ''' </summary>
        Private ConsultarComplementoTimbreOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for ConsultarTimbrePorReferencia, filled lazily by its
        ''' asynchronous overload.
        ''' </summary>
        Private ConsultarTimbrePorReferenciaOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for ConsultarTimbrePorSello, filled lazily by its
        ''' asynchronous overload.
        ''' </summary>
        Private ConsultarTimbrePorSelloOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for ConsultarCreditos, filled lazily by
        ''' ConsultarCreditosAsync.
        ''' </summary>
        Private ConsultarCreditosOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for ConsultarComprobantes, filled lazily by its asynchronous
        ''' overload.
        ''' </summary>
        Private ConsultarComprobantesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for ValidarRFC, filled lazily by ValidarRFCAsync.
        ''' </summary>
        Private ValidarRFCOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for ObtenerPeticionesPendientesCancelacion, filled lazily by
        ''' its asynchronous overload.
        ''' </summary>
        Private ObtenerPeticionesPendientesCancelacionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for ProcesarAceptacionRechazo, filled lazily by its
        ''' asynchronous overload.
        ''' </summary>
        Private ProcesarAceptacionRechazoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for CancelarCFDIConValidacion, filled lazily by its
        ''' asynchronous overload.
        ''' </summary>
        Private CancelarCFDIConValidacionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for ConsultarComprobantesRelacionados, filled lazily by its
        ''' asynchronous overload.
        ''' </summary>
        Private ConsultarComprobantesRelacionadosOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the caller has decided on credentials. The shadowed UseDefaultCredentials
        ''' setter sets it, and so does the constructor for a non-local endpoint. It is False only
        ''' while default credentials were turned on automatically for a local endpoint. The Url
        ''' setter reads it to decide whether it may turn those credentials back off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            ' The base constructor must run first so that the base Url and credential properties
            ' exist before the shadowed Url setter reads them.
            MyBase.New
            ' The endpoint comes from the application setting VelneNix_WSFEL_WSTFD. The assignment
            ' runs the shadowed setter, but the base URL has not been set yet, so its credential
            ' reset cannot trigger here.
            Me.Url = Global.VelneNix.My.MySettings.Default.VelneNix_WSFEL_WSTFD
            ' A localhost endpoint on port 1024 or higher counts as local. Any other URL,
            ' including the default port 80, takes the Else branch.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Assigning through the shadowed property sets the flag to True as a side effect,
                ' so the next line must come after it to mark the choice as automatic.
                Me.UseDefaultCredentials = true
                ' Leaving the flag False lets a later move to a non-local Url undo the automatic
                ' credentials. If the two lines here were swapped, that undo would never happen.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a remote endpoint, credentials are treated as already decided, so the Url
                ' setter never changes them, whatever the caller assigns later.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows, not Overrides: code that holds this object as SoapHttpClientProtocol or a base
        ''' type reaches the base Url directly and skips the credential reset below.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly, so the flag stays False; writing through
                    ' the shadowed property would mark the choice as explicit.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new value is stored only after the credential decision, because that
                ' decision compares the old base Url with the incoming one.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Also shadowed, so assignments made through a base-type reference bypass the flag and the
        ''' Url setter may still reset them later.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The value is passed straight to the base protocol, which decides whether the
                ' process identity's credentials accompany each request.
                MyBase.UseDefaultCredentials = value
                ' Any explicit assignment, True or False, stops the Url setter from changing
                ' credentials from then on.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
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
        Public Event ConsultarTimbrePorSelloCompleted As ConsultarTimbrePorSelloCompletedEventHandler
        
        '''<remarks/>
        Public Event ConsultarCreditosCompleted As ConsultarCreditosCompletedEventHandler
        
        '''<remarks/>
        Public Event ConsultarComprobantesCompleted As ConsultarComprobantesCompletedEventHandler
        
        '''<remarks/>
        Public Event ValidarRFCCompleted As ValidarRFCCompletedEventHandler
        
        '''<remarks/>
        Public Event ObtenerPeticionesPendientesCancelacionCompleted As ObtenerPeticionesPendientesCancelacionCompletedEventHandler
        
        '''<remarks/>
        Public Event ProcesarAceptacionRechazoCompleted As ProcesarAceptacionRechazoCompletedEventHandler
        
        '''<remarks/>
        Public Event CancelarCFDIConValidacionCompleted As CancelarCFDIConValidacionCompletedEventHandler
        
        '''<remarks/>
        Public Event ConsultarComprobantesRelacionadosCompleted As ConsultarComprobantesRelacionadosCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/TimbrarCFDI", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TimbrarCFDI(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal cadenaXML As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal referencia As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' Invoke blocks until the response arrives. It throws a SoapException when the service
            ' answers with a fault and a WebException on transport errors, so no result is
            ' returned in those cases. Because of IsNullable, a Nothing argument is sent as an
            ' xsi:nil element rather than being left out.
            Dim results() As Object = Me.Invoke("TimbrarCFDI", New Object() {usuario, password, cadenaXML, referencia})
            ' The return element is nullable, so a nil response yields Nothing here. A response of
            ' another type makes CType throw InvalidCastException.
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Overloads Sub TimbrarCFDIAsync(ByVal usuario As String, ByVal password As String, ByVal cadenaXML As String, ByVal referencia As String)
            ' Passing Nothing as userState gives the caller no token to tell results apart or to
            ' cancel this particular call with CancelAsync.
            Me.TimbrarCFDIAsync(usuario, password, cadenaXML, referencia, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub TimbrarCFDIAsync(ByVal usuario As String, ByVal password As String, ByVal cadenaXML As String, ByVal referencia As String, ByVal userState As Object)
            ' The delegate is created once and then reused; the handler it targets is the only
            ' path from the base class back to the TimbrarCFDICompleted event.
            If (Me.TimbrarCFDIOperationCompleted Is Nothing) Then
                Me.TimbrarCFDIOperationCompleted = AddressOf Me.OnTimbrarCFDIOperationCompleted
            End If
            ' Returns at once. The argument array must list the parameters in the same order as
            ' the blocking method, because the base class serializes them by position against this
            ' method's signature. Completion is raised on the synchronization context that was
            ' current when the call started.
            Me.InvokeAsync("TimbrarCFDI", New Object() {usuario, password, cadenaXML, referencia}, Me.TimbrarCFDIOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The base class calls this handler when the request finishes, whether it succeeded,
        ''' failed or was cancelled; arg is always the InvokeCompletedEventArgs it built.
        ''' </summary>
        Private Sub OnTimbrarCFDIOperationCompleted(ByVal arg As Object)
            ' TimbrarCFDICompletedEvent is the hidden backing field of the event. Checking it
            ' avoids building the args object when no handler is attached.
            If (Not (Me.TimbrarCFDICompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged, so a failed
                ' call reaches subscribers as a non-Nothing Error instead of an exception thrown
                ' here.
                RaiseEvent TimbrarCFDICompleted(Me, New TimbrarCFDICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/CancelarCFDI", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CancelarCFDI(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal rFCEmisor As String, <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")> ByVal listaCFDI() As DetalleCFDICancelacion, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal clavePrivada_Base64 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordClavePrivada As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaCancelacion
            ' listaCFDI is serialized as a nullable array whose items carry a data-contract
            ' namespace instead of the binding namespace. A Nothing array is sent as nil, and an
            ' empty array as an element with no items.
            Dim results() As Object = Me.Invoke("CancelarCFDI", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada})
            ' The result is cast to RespuestaCancelacion, the same type that
            ' CancelarCFDIConValidacion returns.
            Return CType(results(0),RespuestaCancelacion)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CancelarCFDIAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As DetalleCFDICancelacion, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String)
            ' Forwards to the full overload with no user state.
            Me.CancelarCFDIAsync(usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CancelarCFDIAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As DetalleCFDICancelacion, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String, ByVal userState As Object)
            ' The delegate is created on the first asynchronous cancellation and reused
            ' afterwards.
            If (Me.CancelarCFDIOperationCompleted Is Nothing) Then
                Me.CancelarCFDIOperationCompleted = AddressOf Me.OnCancelarCFDIOperationCompleted
            End If
            ' The six arguments keep the same order as in CancelarCFDI, including the private-key
            ' values, which are sent as ordinary string elements.
            Me.InvokeAsync("CancelarCFDI", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada}, Me.CancelarCFDIOperationCompleted, userState)
        End Sub
        
        Private Sub OnCancelarCFDIOperationCompleted(ByVal arg As Object)
            ' Skips the args allocation when nothing is subscribed to CancelarCFDICompleted.
            If (Not (Me.CancelarCFDICompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the base completion data unchanged into CancelarCFDICompletedEventArgs.
                RaiseEvent CancelarCFDICompleted(Me, New CancelarCFDICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/CancelacionAsincrona", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CancelacionAsincrona(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal rFCEmisor As String, <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.microsoft.com/2003/10/Serialization/Arrays")> ByVal listaCFDI() As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal clavePrivada_Base64 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordClavePrivada As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaCancelacionAsincrona
            ' Unlike CancelarCFDI, listaCFDI here is a plain string array whose items use the
            ' serialization-arrays namespace, so the two cancellation calls cannot share an
            ' argument array.
            Dim results() As Object = Me.Invoke("CancelacionAsincrona", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada})
            ' Returns a RespuestaCancelacionAsincrona, a different type from the
            ' RespuestaCancelacion of the other cancellation calls.
            Return CType(results(0),RespuestaCancelacionAsincrona)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CancelacionAsincronaAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As String, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String)
            ' Forwards with userState Nothing.
            Me.CancelacionAsincronaAsync(usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CancelacionAsincronaAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As String, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String, ByVal userState As Object)
            ' The delegate is created lazily, as for the other operations.
            If (Me.CancelacionAsincronaOperationCompleted Is Nothing) Then
                Me.CancelacionAsincronaOperationCompleted = AddressOf Me.OnCancelacionAsincronaOperationCompleted
            End If
            ' Starts the request without waiting; the outcome arrives through
            ' CancelacionAsincronaCompleted.
            Me.InvokeAsync("CancelacionAsincrona", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada}, Me.CancelacionAsincronaOperationCompleted, userState)
        End Sub
        
        Private Sub OnCancelacionAsincronaOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when no handler is attached.
            If (Not (Me.CancelacionAsincronaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args receive the raw Results array, the Error, the Cancelled flag and
                ' the caller's token.
                RaiseEvent CancelacionAsincronaCompleted(Me, New CancelacionAsincronaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/EstatusCancelacionAsincrona", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EstatusCancelacionAsincrona(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal referencia As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaEstatusCancelacionAsincrona
            ' Sends only credentials and referencia; the result type is specific to this status
            ' query.
            Dim results() As Object = Me.Invoke("EstatusCancelacionAsincrona", New Object() {usuario, password, referencia})
            ' A nil response element yields Nothing.
            Return CType(results(0),RespuestaEstatusCancelacionAsincrona)
        End Function
        
        '''<remarks/>
        Public Overloads Sub EstatusCancelacionAsincronaAsync(ByVal usuario As String, ByVal password As String, ByVal referencia As String)
            ' Forwards with userState Nothing.
            Me.EstatusCancelacionAsincronaAsync(usuario, password, referencia, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub EstatusCancelacionAsincronaAsync(ByVal usuario As String, ByVal password As String, ByVal referencia As String, ByVal userState As Object)
            ' The delegate is created once per proxy instance.
            If (Me.EstatusCancelacionAsincronaOperationCompleted Is Nothing) Then
                Me.EstatusCancelacionAsincronaOperationCompleted = AddressOf Me.OnEstatusCancelacionAsincronaOperationCompleted
            End If
            ' The argument order must match the blocking EstatusCancelacionAsincrona.
            Me.InvokeAsync("EstatusCancelacionAsincrona", New Object() {usuario, password, referencia}, Me.EstatusCancelacionAsincronaOperationCompleted, userState)
        End Sub
        
        Private Sub OnEstatusCancelacionAsincronaOperationCompleted(ByVal arg As Object)
            ' Skips raising when no handler is attached.
            If (Not (Me.EstatusCancelacionAsincronaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Completion data passes through unchanged.
                RaiseEvent EstatusCancelacionAsincronaCompleted(Me, New EstatusCancelacionAsincronaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ObtenerPDF", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerPDF(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uUID As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal LogoBase64 As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' LogoBase64 is a nullable string element; Nothing is sent as nil, not omitted. The
            ' response shares the RespuestaTFD33 type with TimbrarCFDI and the other lookups.
            Dim results() As Object = Me.Invoke("ObtenerPDF", New Object() {usuario, password, uUID, LogoBase64})
            ' The cast is the same as in TimbrarCFDI; a nil response gives Nothing.
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtenerPDFAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal LogoBase64 As String)
            ' Forwards with userState Nothing.
            Me.ObtenerPDFAsync(usuario, password, uUID, LogoBase64, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtenerPDFAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal LogoBase64 As String, ByVal userState As Object)
            ' The delegate is created lazily and reused.
            If (Me.ObtenerPDFOperationCompleted Is Nothing) Then
                Me.ObtenerPDFOperationCompleted = AddressOf Me.OnObtenerPDFOperationCompleted
            End If
            ' The four arguments are in the same order as in ObtenerPDF.
            Me.InvokeAsync("ObtenerPDF", New Object() {usuario, password, uUID, LogoBase64}, Me.ObtenerPDFOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerPDFOperationCompleted(ByVal arg As Object)
            ' Skips raising when nothing is subscribed.
            If (Not (Me.ObtenerPDFCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the base results in ObtenerPDFCompletedEventArgs.
                RaiseEvent ObtenerPDFCompleted(Me, New ObtenerPDFCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ObtenerAcuseEnvio", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerAcuseEnvio(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uUID As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' A three-argument lookup keyed by uUID, returning RespuestaTFD33.
            Dim results() As Object = Me.Invoke("ObtenerAcuseEnvio", New Object() {usuario, password, uUID})
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtenerAcuseEnvioAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String)
            ' Forwards with userState Nothing.
            Me.ObtenerAcuseEnvioAsync(usuario, password, uUID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtenerAcuseEnvioAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal userState As Object)
            ' The delegate is created lazily and reused.
            If (Me.ObtenerAcuseEnvioOperationCompleted Is Nothing) Then
                Me.ObtenerAcuseEnvioOperationCompleted = AddressOf Me.OnObtenerAcuseEnvioOperationCompleted
            End If
            ' Runs the same request as the blocking method, without waiting for it.
            Me.InvokeAsync("ObtenerAcuseEnvio", New Object() {usuario, password, uUID}, Me.ObtenerAcuseEnvioOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerAcuseEnvioOperationCompleted(ByVal arg As Object)
            ' Skips raising when nothing is subscribed.
            If (Not (Me.ObtenerAcuseEnvioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the base completion data through.
                RaiseEvent ObtenerAcuseEnvioCompleted(Me, New ObtenerAcuseEnvioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ObtenerAcuseCancelacion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerAcuseCancelacion(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uUID As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' Same parameter shape as ObtenerAcuseEnvio, sent under a different SOAP action, so
            ' the two requests differ only in operation name.
            Dim results() As Object = Me.Invoke("ObtenerAcuseCancelacion", New Object() {usuario, password, uUID})
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtenerAcuseCancelacionAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String)
            ' Forwards with userState Nothing.
            Me.ObtenerAcuseCancelacionAsync(usuario, password, uUID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtenerAcuseCancelacionAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal userState As Object)
            ' The delegate is created lazily and reused.
            If (Me.ObtenerAcuseCancelacionOperationCompleted Is Nothing) Then
                Me.ObtenerAcuseCancelacionOperationCompleted = AddressOf Me.OnObtenerAcuseCancelacionOperationCompleted
            End If
            ' The operation name string must match the SOAP method name, or the base class cannot
            ' find the method's serialization metadata.
            Me.InvokeAsync("ObtenerAcuseCancelacion", New Object() {usuario, password, uUID}, Me.ObtenerAcuseCancelacionOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerAcuseCancelacionOperationCompleted(ByVal arg As Object)
            ' Skips raising when nothing is subscribed.
            If (Not (Me.ObtenerAcuseCancelacionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the base completion data through.
                RaiseEvent ObtenerAcuseCancelacionCompleted(Me, New ObtenerAcuseCancelacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/CambiarPassword", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CambiarPassword(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordActual As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordNuevo As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' Unlike the other operations, the second and third parameters are the current and new
            ' passwords, and no separate password parameter is sent.
            Dim results() As Object = Me.Invoke("CambiarPassword", New Object() {usuario, passwordActual, passwordNuevo})
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CambiarPasswordAsync(ByVal usuario As String, ByVal passwordActual As String, ByVal passwordNuevo As String)
            ' Forwards with userState Nothing.
            Me.CambiarPasswordAsync(usuario, passwordActual, passwordNuevo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CambiarPasswordAsync(ByVal usuario As String, ByVal passwordActual As String, ByVal passwordNuevo As String, ByVal userState As Object)
            ' The delegate is created lazily and reused.
            If (Me.CambiarPasswordOperationCompleted Is Nothing) Then
                Me.CambiarPasswordOperationCompleted = AddressOf Me.OnCambiarPasswordOperationCompleted
            End If
            ' The argument order must match CambiarPassword.
            Me.InvokeAsync("CambiarPassword", New Object() {usuario, passwordActual, passwordNuevo}, Me.CambiarPasswordOperationCompleted, userState)
        End Sub
        
        Private Sub OnCambiarPasswordOperationCompleted(ByVal arg As Object)
            ' Skips raising when nothing is subscribed.
            If (Not (Me.CambiarPasswordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the base completion data through.
                RaiseEvent CambiarPasswordCompleted(Me, New CambiarPasswordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarComplementoTimbre", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarComplementoTimbre(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uUID As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' A lookup keyed by uUID, returning RespuestaTFD33.
            Dim results() As Object = Me.Invoke("ConsultarComplementoTimbre", New Object() {usuario, password, uUID})
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ConsultarComplementoTimbreAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String)
            ' Forwards with userState Nothing.
            Me.ConsultarComplementoTimbreAsync(usuario, password, uUID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ConsultarComplementoTimbreAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal userState As Object)
            ' The delegate is created lazily and reused.
            If (Me.ConsultarComplementoTimbreOperationCompleted Is Nothing) Then
                Me.ConsultarComplementoTimbreOperationCompleted = AddressOf Me.OnConsultarComplementoTimbreOperationCompleted
            End If
            ' Starts the request without blocking.
            Me.InvokeAsync("ConsultarComplementoTimbre", New Object() {usuario, password, uUID}, Me.ConsultarComplementoTimbreOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultarComplementoTimbreOperationCompleted(ByVal arg As Object)
            ' Skips raising when nothing is subscribed.
            If (Not (Me.ConsultarComplementoTimbreCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the base completion data through.
                RaiseEvent ConsultarComplementoTimbreCompleted(Me, New ConsultarComplementoTimbreCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarTimbrePorReferencia", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarTimbrePorReferencia(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal referencia As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' Keyed by referencia, the same value that TimbrarCFDI accepts as its fourth argument.
            Dim results() As Object = Me.Invoke("ConsultarTimbrePorReferencia", New Object() {usuario, password, referencia})
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ConsultarTimbrePorReferenciaAsync(ByVal usuario As String, ByVal password As String, ByVal referencia As String)
            ' Forwards with userState Nothing.
            Me.ConsultarTimbrePorReferenciaAsync(usuario, password, referencia, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ConsultarTimbrePorReferenciaAsync(ByVal usuario As String, ByVal password As String, ByVal referencia As String, ByVal userState As Object)
            ' The delegate is created lazily and reused.
            If (Me.ConsultarTimbrePorReferenciaOperationCompleted Is Nothing) Then
                Me.ConsultarTimbrePorReferenciaOperationCompleted = AddressOf Me.OnConsultarTimbrePorReferenciaOperationCompleted
            End If
            ' Starts the request without blocking.
            Me.InvokeAsync("ConsultarTimbrePorReferencia", New Object() {usuario, password, referencia}, Me.ConsultarTimbrePorReferenciaOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultarTimbrePorReferenciaOperationCompleted(ByVal arg As Object)
            ' Skips raising when nothing is subscribed.
            If (Not (Me.ConsultarTimbrePorReferenciaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the base completion data through.
                RaiseEvent ConsultarTimbrePorReferenciaCompleted(Me, New ConsultarTimbrePorReferenciaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarTimbrePorSello", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarTimbrePorSello(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal sello As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' Keyed by sello and returning RespuestaTFD33, like the other lookups.
            Dim results() As Object = Me.Invoke("ConsultarTimbrePorSello", New Object() {usuario, password, sello})
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ConsultarTimbrePorSelloAsync(ByVal usuario As String, ByVal password As String, ByVal sello As String)
            ' Forwards with userState Nothing.
            Me.ConsultarTimbrePorSelloAsync(usuario, password, sello, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ConsultarTimbrePorSelloAsync(ByVal usuario As String, ByVal password As String, ByVal sello As String, ByVal userState As Object)
            ' The delegate is created lazily and reused.
            If (Me.ConsultarTimbrePorSelloOperationCompleted Is Nothing) Then
                Me.ConsultarTimbrePorSelloOperationCompleted = AddressOf Me.OnConsultarTimbrePorSelloOperationCompleted
            End If
            ' Starts the request without blocking.
            Me.InvokeAsync("ConsultarTimbrePorSello", New Object() {usuario, password, sello}, Me.ConsultarTimbrePorSelloOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultarTimbrePorSelloOperationCompleted(ByVal arg As Object)
            ' Skips raising when nothing is subscribed.
            If (Not (Me.ConsultarTimbrePorSelloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the base completion data through.
                RaiseEvent ConsultarTimbrePorSelloCompleted(Me, New ConsultarTimbrePorSelloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarCreditos", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarCreditos(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaCreditos
            ' The only operation that sends credentials alone; its result is a RespuestaCreditos.
            Dim results() As Object = Me.Invoke("ConsultarCreditos", New Object() {usuario, password})
            Return CType(results(0),RespuestaCreditos)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ConsultarCreditosAsync(ByVal usuario As String, ByVal password As String)
            ' Forwards with userState Nothing.
            Me.ConsultarCreditosAsync(usuario, password, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ConsultarCreditosAsync(ByVal usuario As String, ByVal password As String, ByVal userState As Object)
            ' The delegate is created lazily and reused.
            If (Me.ConsultarCreditosOperationCompleted Is Nothing) Then
                Me.ConsultarCreditosOperationCompleted = AddressOf Me.OnConsultarCreditosOperationCompleted
            End If
            ' A two-element argument array, matching ConsultarCreditos.
            Me.InvokeAsync("ConsultarCreditos", New Object() {usuario, password}, Me.ConsultarCreditosOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultarCreditosOperationCompleted(ByVal arg As Object)
            ' Skips raising when nothing is subscribed.
            If (Not (Me.ConsultarCreditosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the base completion data through.
                RaiseEvent ConsultarCreditosCompleted(Me, New ConsultarCreditosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarComprobantes", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarComprobantes(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, ByVal fechaInicial As Date, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal fechaInicialSpecified As Boolean, ByVal fechaFinal As Date, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal fechaFinalSpecified As Boolean, ByVal filaInicial As Integer, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal filaInicialSpecified As Boolean) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaReporte
            ' The Date and Integer parameters are value types and can't be Nothing. Each is paired
            ' with an XmlIgnore Boolean that, by the XmlSerializer Specified convention, decides
            ' whether its element is written at all. For example, fechaInicialSpecified = False
            ' leaves out fechaInicial, whatever date is passed, while filaInicial = 0 with
            ' filaInicialSpecified = True sends an explicit 0. The flags must stay right after
            ' their values in the array.
            Dim results() As Object = Me.Invoke("ConsultarComprobantes", New Object() {usuario, password, fechaInicial, fechaInicialSpecified, fechaFinal, fechaFinalSpecified, filaInicial, filaInicialSpecified})
            ' The result is a RespuestaReporte; a nil response gives Nothing.
            Return CType(results(0),RespuestaReporte)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ConsultarComprobantesAsync(ByVal usuario As String, ByVal password As String, ByVal fechaInicial As Date, ByVal fechaInicialSpecified As Boolean, ByVal fechaFinal As Date, ByVal fechaFinalSpecified As Boolean, ByVal filaInicial As Integer, ByVal filaInicialSpecified As Boolean)
            ' Forwards all eight values, Specified flags included, with userState Nothing.
            Me.ConsultarComprobantesAsync(usuario, password, fechaInicial, fechaInicialSpecified, fechaFinal, fechaFinalSpecified, filaInicial, filaInicialSpecified, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ConsultarComprobantesAsync(ByVal usuario As String, ByVal password As String, ByVal fechaInicial As Date, ByVal fechaInicialSpecified As Boolean, ByVal fechaFinal As Date, ByVal fechaFinalSpecified As Boolean, ByVal filaInicial As Integer, ByVal filaInicialSpecified As Boolean, ByVal userState As Object)
            ' The delegate is created lazily and reused.
            If (Me.ConsultarComprobantesOperationCompleted Is Nothing) Then
                Me.ConsultarComprobantesOperationCompleted = AddressOf Me.OnConsultarComprobantesOperationCompleted
            End If
            ' Uses the same eight-element order as the blocking call; moving a flag away from its
            ' value would pair it with the wrong element during serialization.
            Me.InvokeAsync("ConsultarComprobantes", New Object() {usuario, password, fechaInicial, fechaInicialSpecified, fechaFinal, fechaFinalSpecified, filaInicial, filaInicialSpecified}, Me.ConsultarComprobantesOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultarComprobantesOperationCompleted(ByVal arg As Object)
            ' Skips raising when nothing is subscribed.
            If (Not (Me.ConsultarComprobantesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the base completion data through.
                RaiseEvent ConsultarComprobantesCompleted(Me, New ConsultarComprobantesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ValidarRFC", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ValidarRFC(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal rfc As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaValidacionRFC
            ' Sends one rfc string and returns a RespuestaValidacionRFC.
            Dim results() As Object = Me.Invoke("ValidarRFC", New Object() {usuario, password, rfc})
            Return CType(results(0),RespuestaValidacionRFC)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ValidarRFCAsync(ByVal usuario As String, ByVal password As String, ByVal rfc As String)
            ' Forwards with userState Nothing.
            Me.ValidarRFCAsync(usuario, password, rfc, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ValidarRFCAsync(ByVal usuario As String, ByVal password As String, ByVal rfc As String, ByVal userState As Object)
            ' The delegate is created lazily and reused.
            If (Me.ValidarRFCOperationCompleted Is Nothing) Then
                Me.ValidarRFCOperationCompleted = AddressOf Me.OnValidarRFCOperationCompleted
            End If
            ' Starts the request without blocking.
            Me.InvokeAsync("ValidarRFC", New Object() {usuario, password, rfc}, Me.ValidarRFCOperationCompleted, userState)
        End Sub
        
        Private Sub OnValidarRFCOperationCompleted(ByVal arg As Object)
            ' Skips raising when nothing is subscribed.
            If (Not (Me.ValidarRFCCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the base completion data through.
                RaiseEvent ValidarRFCCompleted(Me, New ValidarRFCCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ObtenerPeticionesPendientesCancelacion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerPeticionesPendientesCancelacion(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal rFCReceptor As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaPeticionesPendientes
            ' Keyed by rFCReceptor; the result is a RespuestaPeticionesPendientes.
            Dim results() As Object = Me.Invoke("ObtenerPeticionesPendientesCancelacion", New Object() {usuario, password, rFCReceptor})
            Return CType(results(0),RespuestaPeticionesPendientes)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtenerPeticionesPendientesCancelacionAsync(ByVal usuario As String, ByVal password As String, ByVal rFCReceptor As String)
            ' Forwards with userState Nothing.
            Me.ObtenerPeticionesPendientesCancelacionAsync(usuario, password, rFCReceptor, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtenerPeticionesPendientesCancelacionAsync(ByVal usuario As String, ByVal password As String, ByVal rFCReceptor As String, ByVal userState As Object)
            ' The delegate is created lazily and reused.
            If (Me.ObtenerPeticionesPendientesCancelacionOperationCompleted Is Nothing) Then
                Me.ObtenerPeticionesPendientesCancelacionOperationCompleted = AddressOf Me.OnObtenerPeticionesPendientesCancelacionOperationCompleted
            End If
            ' Starts the request without blocking.
            Me.InvokeAsync("ObtenerPeticionesPendientesCancelacion", New Object() {usuario, password, rFCReceptor}, Me.ObtenerPeticionesPendientesCancelacionOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerPeticionesPendientesCancelacionOperationCompleted(ByVal arg As Object)
            ' Skips raising when nothing is subscribed.
            If (Not (Me.ObtenerPeticionesPendientesCancelacionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the base completion data through.
                RaiseEvent ObtenerPeticionesPendientesCancelacionCompleted(Me, New ObtenerPeticionesPendientesCancelacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ProcesarAceptacionRechazo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProcesarAceptacionRechazo(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal rFCReceptor As String, <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")> ByVal uUIDs() As UUIDProcesarRespuesta, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal clavePrivada_Base64 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordClavePrivada As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaAceptacionRechazo
            ' uUIDs is an array of UUIDProcesarRespuesta whose items use the data-contract
            ' namespace, as with the cancellation lists. It is sent together with the private-key
            ' string and its password.
            Dim results() As Object = Me.Invoke("ProcesarAceptacionRechazo", New Object() {usuario, password, rFCReceptor, uUIDs, clavePrivada_Base64, passwordClavePrivada})
            ' The result is a RespuestaAceptacionRechazo.
            Return CType(results(0),RespuestaAceptacionRechazo)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ProcesarAceptacionRechazoAsync(ByVal usuario As String, ByVal password As String, ByVal rFCReceptor As String, ByVal uUIDs() As UUIDProcesarRespuesta, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String)
            ' Forwards with userState Nothing.
            Me.ProcesarAceptacionRechazoAsync(usuario, password, rFCReceptor, uUIDs, clavePrivada_Base64, passwordClavePrivada, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ProcesarAceptacionRechazoAsync(ByVal usuario As String, ByVal password As String, ByVal rFCReceptor As String, ByVal uUIDs() As UUIDProcesarRespuesta, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String, ByVal userState As Object)
            ' The delegate is created lazily and reused.
            If (Me.ProcesarAceptacionRechazoOperationCompleted Is Nothing) Then
                Me.ProcesarAceptacionRechazoOperationCompleted = AddressOf Me.OnProcesarAceptacionRechazoOperationCompleted
            End If
            ' The argument order must match ProcesarAceptacionRechazo.
            Me.InvokeAsync("ProcesarAceptacionRechazo", New Object() {usuario, password, rFCReceptor, uUIDs, clavePrivada_Base64, passwordClavePrivada}, Me.ProcesarAceptacionRechazoOperationCompleted, userState)
        End Sub
        
        Private Sub OnProcesarAceptacionRechazoOperationCompleted(ByVal arg As Object)
            ' Skips raising when nothing is subscribed.
            If (Not (Me.ProcesarAceptacionRechazoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the base completion data through.
                RaiseEvent ProcesarAceptacionRechazoCompleted(Me, New ProcesarAceptacionRechazoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/CancelarCFDIConValidacion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CancelarCFDIConValidacion(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal rFCEmisor As String, <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")> ByVal listaCFDI() As DetalleCFDICancelacion, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal clavePrivada_Base64 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordClavePrivada As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaCancelacion
            ' Takes exactly the same parameters and returns the same type as CancelarCFDI; only
            ' the SOAP action and operation name differ.
            Dim results() As Object = Me.Invoke("CancelarCFDIConValidacion", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada})
            ' The result is cast to RespuestaCancelacion.
            Return CType(results(0),RespuestaCancelacion)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CancelarCFDIConValidacionAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As DetalleCFDICancelacion, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String)
            ' Forwards with userState Nothing.
            Me.CancelarCFDIConValidacionAsync(usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CancelarCFDIConValidacionAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As DetalleCFDICancelacion, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String, ByVal userState As Object)
            ' The delegate is created lazily and reused.
            If (Me.CancelarCFDIConValidacionOperationCompleted Is Nothing) Then
                Me.CancelarCFDIConValidacionOperationCompleted = AddressOf Me.OnCancelarCFDIConValidacionOperationCompleted
            End If
            ' The operation name here decides which service method runs, so copying this line from
            ' CancelarCFDIAsync without changing it would call the other operation.
            Me.InvokeAsync("CancelarCFDIConValidacion", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada}, Me.CancelarCFDIConValidacionOperationCompleted, userState)
        End Sub
        
        Private Sub OnCancelarCFDIConValidacionOperationCompleted(ByVal arg As Object)
            ' Skips raising when nothing is subscribed.
            If (Not (Me.CancelarCFDIConValidacionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the base completion data through.
                RaiseEvent CancelarCFDIConValidacionCompleted(Me, New CancelarCFDIConValidacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarComprobantesRelacionados", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarComprobantesRelacionados(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal UUID As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal RFCReceptor As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal RFCEmisor As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal pfxReceptorBase64 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwdPfx As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaRelacionados
            ' The seven arguments include both RFC values, a PFX as a Base64 string and its
            ' password, in this exact order; the result is a RespuestaRelacionados.
            Dim results() As Object = Me.Invoke("ConsultarComprobantesRelacionados", New Object() {usuario, password, UUID, RFCReceptor, RFCEmisor, pfxReceptorBase64, passwdPfx})
            ' A nil response gives Nothing.
            Return CType(results(0),RespuestaRelacionados)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ConsultarComprobantesRelacionadosAsync(ByVal usuario As String, ByVal password As String, ByVal UUID As String, ByVal RFCReceptor As String, ByVal RFCEmisor As String, ByVal pfxReceptorBase64 As String, ByVal passwdPfx As String)
            ' Forwards with userState Nothing.
            Me.ConsultarComprobantesRelacionadosAsync(usuario, password, UUID, RFCReceptor, RFCEmisor, pfxReceptorBase64, passwdPfx, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ConsultarComprobantesRelacionadosAsync(ByVal usuario As String, ByVal password As String, ByVal UUID As String, ByVal RFCReceptor As String, ByVal RFCEmisor As String, ByVal pfxReceptorBase64 As String, ByVal passwdPfx As String, ByVal userState As Object)
            ' The delegate is created lazily and reused.
            If (Me.ConsultarComprobantesRelacionadosOperationCompleted Is Nothing) Then
                Me.ConsultarComprobantesRelacionadosOperationCompleted = AddressOf Me.OnConsultarComprobantesRelacionadosOperationCompleted
            End If
            ' The seven-element array must keep the order of the blocking method.
            Me.InvokeAsync("ConsultarComprobantesRelacionados", New Object() {usuario, password, UUID, RFCReceptor, RFCEmisor, pfxReceptorBase64, passwdPfx}, Me.ConsultarComprobantesRelacionadosOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultarComprobantesRelacionadosOperationCompleted(ByVal arg As Object)
            ' Skips raising when nothing is subscribed.
            If (Not (Me.ConsultarComprobantesRelacionadosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the base completion data through.
                RaiseEvent ConsultarComprobantesRelacionadosCompleted(Me, New ConsultarComprobantesRelacionadosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending call started with this same userState. Its completion handler
            ' still runs, with Cancelled set to True, so subscribers must check that flag before
            ' reading results.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' A Nothing URL is treated as not local, which is what lets the constructor's
                ' first Url assignment pass the setter's check while the base Url is still unset.
                Return false
            End If
            ' The Uri constructor throws UriFormatException for a relative or malformed string,
            ' and this method doesn't catch it, so callers see that exception.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Port returns the scheme's default when none is written, such as 80 for http or 443
            ' for https, so such URLs always fall below 1024 here.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
