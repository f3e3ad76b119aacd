Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsCFDIFEL33
    
    ''' <summary>
    ''' XmlInclude registers RespuestaBase with the serializer so messages using that type can be
    ''' read and written. DebuggerStepThrough makes the debugger step over these members.
    ''' DesignerCategory opens the class in code view.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="soapHttpEndpointHttps", [Namespace]:="http://tempuri.org/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaBase))>  _
    Public Class soapHttpEndpointHttps
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each operation has one completion callback field, filled lazily on its first
        ''' asynchronous call.
        ''' </summary>
        Private TimbrarCFDIOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Set on the first call to CancelarCFDIAsync and reused after that.
        ''' CancelarCFDIConValidacion keeps its own field, so the two cancellation calls never share
        ''' a completion path.
        ''' </summary>
        Private CancelarCFDIOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Belongs to CancelacionAsincronaAsync. Its completion carries a
        ''' RespuestaCancelacionAsincrona, not the RespuestaCancelacion that CancelarCFDI and
        ''' CancelarCFDIConValidacion return.
        ''' </summary>
        Private CancelacionAsincronaOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Kept apart from the CancelacionAsincrona field, so starting a cancellation and asking
        ''' for its status report through different events, even when both are pending at once.
        ''' </summary>
        Private EstatusCancelacionAsincronaOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Read by ObtenerPDFAsync only. The PDF call and the two acuse calls all return
        ''' RespuestaTFD33, but each keeps its own delegate and event.
        ''' </summary>
        Private ObtenerPDFOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerAcuseEnvioOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerAcuseCancelacionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Used only by CambiarPasswordAsync. Nothing on this object records the new password once
        ''' that call completes.
        ''' </summary>
        Private CambiarPasswordOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConsultarComplementoTimbreOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConsultarTimbrePorReferenciaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConsultarTimbrePorSelloOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConsultarCreditosOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Holds the callback for the report query. That is the one asynchronous path whose
        ''' argument array mixes strings, dates, an Integer and Boolean flags.
        ''' </summary>
        Private ConsultarComprobantesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ValidarRFCOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerPeticionesPendientesCancelacionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProcesarAceptacionRechazoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Kept apart from the CancelarCFDI field even though both operations take identical
        ''' arguments, so the right Completed event fires for each.
        ''' </summary>
        Private CancelarCFDIConValidacionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for the related-documents query, which sends seven values plus userState.
        ''' </summary>
        Private ConsultarComprobantesRelacionadosOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is False only while the constructor chose a local endpoint and the caller has not
        ''' assigned UseDefaultCredentials. The Url setter reads it to tell its own default apart
        ''' from a caller's choice.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' No request is sent during construction. The endpoint is first contacted by whichever
        ''' operation is called first, synchronous or asynchronous.
        ''' </summary>
        Public Sub New()
            ' The base constructor runs first. When Url is assigned next, the shadowing setter
            ' reads whatever the base left in MyBase.Url, and the flag still holds its Boolean
            ' default of False.
            MyBase.New
            ' Me.Url names the Shadows property, so this assignment runs the credential check in
            ' the setter. The new value is remote, so the check could clear default credentials
            ' only if the base Url were already local before this line.
            Me.Url = "https://www.appfacturainteligente.com/WSTimbrado33/WSCFDI33.svc"
            ' Worked case: the endpoint uses https with no port written, so Uri reports port 443.
            ' The helper needs port 1024 or higher and the host localhost; 443 already fails the
            ' first test, so the result is False.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' A local service gets the current Windows user's credentials. Marking this as not
                ' explicit lets a later switch to a remote Url drop them again.
                Me.UseDefaultCredentials = true
                ' Order matters here. The shadowing UseDefaultCredentials setter just set the flag
                ' to True, so it is reset afterwards. Swapping the two lines would make the
                ' constructor's own choice look like the caller's, and later Url changes would
                ' leave credentials on.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' The default endpoint is not localhost, so this branch runs. Marking it explicit
                ' means later Url changes leave UseDefaultCredentials alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' This is Shadows, not Overrides. Code holding this object as SoapHttpClientProtocol or
        ''' WebClientProtocol calls the base Url and skips the credential handling below.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' Only the setter carries credential logic. Reading Url never parses the string
                ' and cannot throw UriFormatException.
                Return MyBase.Url
            End Get
            Set
                ' Order matters here: MyBase.Url is read before the assignment below, so the old
                ' endpoint is tested against the new value. Default credentials are switched off
                ' only when moving from a local endpoint to a non-local one, and only if the
                ' caller never set UseDefaultCredentials, so an explicit choice is never
                ' overridden. Because AndAlso short-circuits, the new value is parsed only when
                ' the first two conditions hold.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes MyBase directly so the explicit flag stays False and the object
                    ' still counts as never having been told what to do.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The assignment happens whether or not the test above matched. When the old Url
                ' is not local, short-circuiting means value is never parsed, so a string Uri
                ' cannot read is stored here; the next assignment then throws UriFormatException
                ' from the first test, before MyBase.Url changes.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' The same Shadows caveat applies: only assignments made through this class mark the
        ''' credential choice as explicit.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' No separate copy of the setting is kept. The getter reports the base value,
                ' including a False written directly by the Url setter.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The base value is written before the flag. Any Boolean counts as an explicit
                ' choice, even one equal to the value already held.
                MyBase.UseDefaultCredentials = value
                ' Once set here, the flag stays True for the life of the object, so later Url
                ' changes never touch credentials again.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers receive the results, the error, the cancelled flag and the userState of the
        ''' finished call. The completion callback raises this event.
        ''' </summary>
        Public Event TimbrarCFDICompleted As TimbrarCFDICompletedEventHandler
        
        ''' <summary>
        ''' Raised only from OnCancelarCFDIOperationCompleted. A handler attached after
        ''' CancelarCFDIAsync returns still receives the outcome, as long as it is in place before
        ''' that callback tests for subscribers.
        ''' </summary>
        Public Event CancelarCFDICompleted As CancelarCFDICompletedEventHandler
        
        ''' <summary>
        ''' Reports on the request made by CancelacionAsincronaAsync. A status query made later with
        ''' EstatusCancelacionAsincronaAsync reports through its own event instead.
        ''' </summary>
        Public Event CancelacionAsincronaCompleted As CancelacionAsincronaCompletedEventHandler
        
        Public Event EstatusCancelacionAsincronaCompleted As EstatusCancelacionAsincronaCompletedEventHandler
        
        ''' <summary>
        ''' ObtenerPDF, ObtenerAcuseEnvio and ObtenerAcuseCancelacion all return RespuestaTFD33, yet
        ''' each raises its own event. The event a handler is attached to is what tells the three
        ''' results apart.
        ''' </summary>
        Public Event ObtenerPDFCompleted As ObtenerPDFCompletedEventHandler
        
        Public Event ObtenerAcuseEnvioCompleted As ObtenerAcuseEnvioCompletedEventHandler
        
        Public Event ObtenerAcuseCancelacionCompleted As ObtenerAcuseCancelacionCompletedEventHandler
        
        ''' <summary>
        ''' Fires when a CambiarPasswordAsync call finishes, whether the service accepted the
        ''' change, answered with a fault, or the call was cancelled.
        ''' </summary>
        Public Event CambiarPasswordCompleted As CambiarPasswordCompletedEventHandler
        
        Public Event ConsultarComplementoTimbreCompleted As ConsultarComplementoTimbreCompletedEventHandler
        
        Public Event ConsultarTimbrePorReferenciaCompleted As ConsultarTimbrePorReferenciaCompletedEventHandler
        
        Public Event ConsultarTimbrePorSelloCompleted As ConsultarTimbrePorSelloCompletedEventHandler
        
        ''' <summary>
        ''' Carries the outcome of ConsultarCreditosAsync, the only operation answered with
        ''' RespuestaCreditos.
        ''' </summary>
        Public Event ConsultarCreditosCompleted As ConsultarCreditosCompletedEventHandler
        
        ''' <summary>
        ''' Several report pages can be requested at once through ConsultarComprobantesAsync. The
        ''' userState in each raised event is then the only thing that separates their completions.
        ''' </summary>
        Public Event ConsultarComprobantesCompleted As ConsultarComprobantesCompletedEventHandler
        
        Public Event ValidarRFCCompleted As ValidarRFCCompletedEventHandler
        
        Public Event ObtenerPeticionesPendientesCancelacionCompleted As ObtenerPeticionesPendientesCancelacionCompletedEventHandler
        
        Public Event ProcesarAceptacionRechazoCompleted As ProcesarAceptacionRechazoCompletedEventHandler
        
        ''' <summary>
        ''' Stays apart from CancelarCFDICompleted even though both operations share argument and
        ''' response types. A handler attached to one hears nothing from the other.
        ''' </summary>
        Public Event CancelarCFDIConValidacionCompleted As CancelarCFDIConValidacionCompletedEventHandler
        
        Public Event ConsultarComprobantesRelacionadosCompleted As ConsultarComprobantesRelacionadosCompletedEventHandler
        
        ''' <summary>
        ''' With document/literal Wrapped style, each parameter name becomes an element name inside
        ''' the request wrapper. Renaming a parameter changes the message the service receives.
        ''' IsNullable sends Nothing as an explicit nil element rather than omitting it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/TimbrarCFDI", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TimbrarCFDI(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal cadenaXML As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal referencia As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' Invoke looks up the operation by this method name and serializes the array
            ' positionally against the parameter list. The string, the method name and the
            ' argument order must therefore stay in step. A SOAP fault surfaces as a
            ' SoapException; otherwise results(0) holds the return value.
            Dim results() As Object = Me.Invoke("TimbrarCFDI", New Object() {usuario, password, cadenaXML, referencia})
            ' CType throws InvalidCastException if the response does not deserialize to
            ' RespuestaTFD33.
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        Public Overloads Sub TimbrarCFDIAsync(ByVal usuario As String, ByVal password As String, ByVal cadenaXML As String, ByVal referencia As String)
            ' The short overload passes Nothing as userState, so calls started through it cannot
            ' be told apart in the Completed handler.
            Me.TimbrarCFDIAsync(usuario, password, cadenaXML, referencia, Nothing)
        End Sub
        
        ''' <summary>
        ''' Builds the same four-element array, in the same order, as the synchronous TimbrarCFDI;
        ''' only the transport differs. Any change to one call's argument order must be copied to
        ''' the other.
        ''' </summary>
        Public Overloads Sub TimbrarCFDIAsync(ByVal usuario As String, ByVal password As String, ByVal cadenaXML As String, ByVal referencia As String, ByVal userState As Object)
            If (Me.TimbrarCFDIOperationCompleted Is Nothing) Then
                ' The delegate is created once and reused by every later asynchronous call of this
                ' operation. InvokeAsync runs it through the AsyncOperation it captures, so under
                ' Windows Forms the completion is posted to the thread that started the call.
                Me.TimbrarCFDIOperationCompleted = AddressOf Me.OnTimbrarCFDIOperationCompleted
            End If
            ' This returns at once. The outcome, including any fault, arrives only through
            ' TimbrarCFDICompleted.
            Me.InvokeAsync("TimbrarCFDI", New Object() {usuario, password, cadenaXML, referencia}, Me.TimbrarCFDIOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once for each finished TimbrarCFDIAsync call, whether it succeeded, raised a fault
        ''' or was cancelled. arg is the InvokeCompletedEventArgs that the base class built for that
        ''' call.
        ''' </summary>
        Private Sub OnTimbrarCFDIOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, no event arguments are built and the result of the call
            ' is discarded.
            If (Not (Me.TimbrarCFDICompletedEvent) Is Nothing) Then
                ' SendOrPostCallback hands over a plain Object, so the cast restores the concrete
                ' type. Any other type arriving here would throw InvalidCastException inside the
                ' callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The four values are copied into the typed args unchanged. The event fires even
                ' when Error is set, so handlers should check Error and Cancelled before using
                ' Results.
                RaiseEvent TimbrarCFDICompleted(Me, New TimbrarCFDICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Items of listaCFDI are qualified with the data-contract namespace given here, and the
        ''' request carries them under it. Changing or dropping the namespace changes the XML sent
        ''' for every item.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/CancelarCFDI", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CancelarCFDI(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal rFCEmisor As String, <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")> ByVal listaCFDI() As DetalleCFDICancelacion, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal clavePrivada_Base64 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordClavePrivada As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaCancelacion
            ' The private key and its password travel inside the SOAP body as Base64 text and a
            ' plain string, alongside the account credentials.
            Dim results() As Object = Me.Invoke("CancelarCFDI", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada})
            ' With one return value, results has a single entry. A nil response element becomes
            ' Nothing, which CType passes through without an exception.
            Return CType(results(0),RespuestaCancelacion)
        End Function
        
        ''' <summary>
        ''' userState is Nothing here. A cancellation started this way cannot be singled out later
        ''' by CancelAsync, or by the userState seen in CancelarCFDICompleted.
        ''' </summary>
        Public Overloads Sub CancelarCFDIAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As DetalleCFDICancelacion, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String)
            Me.CancelarCFDIAsync(usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada, Nothing)
        End Sub
        
        ''' <summary>
        ''' Passes the six values and userState to InvokeAsync exactly as CancelarCFDI sends them,
        ''' and returns before any response arrives.
        ''' </summary>
        Public Overloads Sub CancelarCFDIAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As DetalleCFDICancelacion, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String, ByVal userState As Object)
            If (Me.CancelarCFDIOperationCompleted Is Nothing) Then
                ' AddressOf captures this instance, so every completion calls back into the same
                ' object that started the request.
                Me.CancelarCFDIOperationCompleted = AddressOf Me.OnCancelarCFDIOperationCompleted
            End If
            ' userState travels with the request and comes back unchanged in
            ' CancelarCFDICompleted. That is how a handler matches a result to its call when
            ' several run together.
            Me.InvokeAsync("CancelarCFDI", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada}, Me.CancelarCFDIOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives every outcome of CancelarCFDIAsync. Faults reach the caller only as the Error
        ''' value in the event args, never as a thrown exception at the call site.
        ''' </summary>
        Private Sub OnCancelarCFDIOperationCompleted(ByVal arg As Object)
            ' CancelarCFDICompletedEvent is the backing field VB declares for the event. When it
            ' is Nothing, the outcome, errors included, is dropped silently.
            If (Not (Me.CancelarCFDICompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args wrap the raw results, so the RespuestaCancelacion reaches
                ' handlers through CancelarCFDICompletedEventArgs rather than as a return value.
                RaiseEvent CancelarCFDICompleted(Me, New CancelarCFDICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike CancelarCFDI, this takes plain strings, qualified with the serialization arrays
        ''' namespace. The array element itself is nullable, so passing Nothing sends a nil list
        ''' rather than an empty one.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/CancelacionAsincrona", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CancelacionAsincrona(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal rFCEmisor As String, <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.microsoft.com/2003/10/Serialization/Arrays")> ByVal listaCFDI() As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal clavePrivada_Base64 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordClavePrivada As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaCancelacionAsincrona
            ' The response type differs from CancelarCFDI. The cast below throws if the service
            ' answers with another type.
            Dim results() As Object = Me.Invoke("CancelacionAsincrona", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada})
            ' A nil response element yields Nothing here, and the cast lets it through. Callers
            ' should test for Nothing before reading fields of the result.
            Return CType(results(0),RespuestaCancelacionAsincrona)
        End Function
        
        ''' <summary>
        ''' Like every short overload in the class, this forwards Nothing as userState to the long
        ''' form.
        ''' </summary>
        Public Overloads Sub CancelacionAsincronaAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As String, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String)
            Me.CancelacionAsincronaAsync(usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada, Nothing)
        End Sub
        
        ''' <summary>
        ''' listaCFDI is sent as plain strings. An empty array produces a wrapper element with no
        ''' items, while Nothing produces a nil wrapper.
        ''' </summary>
        Public Overloads Sub CancelacionAsincronaAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As String, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String, ByVal userState As Object)
            If (Me.CancelacionAsincronaOperationCompleted Is Nothing) Then
                ' The delegate is built on first use and then kept for the life of the instance.
                Me.CancelacionAsincronaOperationCompleted = AddressOf Me.OnCancelacionAsincronaOperationCompleted
            End If
            ' Returns at once. The RespuestaCancelacionAsincrona, or the fault, arrives later
            ' through CancelacionAsincronaCompleted.
            Me.InvokeAsync("CancelacionAsincrona", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada}, Me.CancelacionAsincronaOperationCompleted, userState)
        End Sub
        
        Private Sub OnCancelacionAsincronaOperationCompleted(ByVal arg As Object)
            ' With no subscriber the completion is discarded, so a failure in a call nobody
            ' listens to goes unreported.
            If (Not (Me.CancelacionAsincronaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass unchanged into
                ' CancelacionAsincronaCompletedEventArgs.
                RaiseEvent CancelacionAsincronaCompleted(Me, New CancelacionAsincronaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The referencia argument identifies the asynchronous cancellation whose status is
        ''' requested.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/EstatusCancelacionAsincrona", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EstatusCancelacionAsincrona(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal referencia As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaEstatusCancelacionAsincrona
            ' usuario, password and referencia are sent in that order. A Nothing referencia goes
            ' out as a nil element rather than being omitted.
            Dim results() As Object = Me.Invoke("EstatusCancelacionAsincrona", New Object() {usuario, password, referencia})
            ' The cast yields RespuestaEstatusCancelacionAsincrona, a type used by this operation
            ' alone. A response of another type throws InvalidCastException.
            Return CType(results(0),RespuestaEstatusCancelacionAsincrona)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState, so status checks started this way cannot be told
        ''' apart in EstatusCancelacionAsincronaCompleted.
        ''' </summary>
        Public Overloads Sub EstatusCancelacionAsincronaAsync(ByVal usuario As String, ByVal password As String, ByVal referencia As String)
            Me.EstatusCancelacionAsincronaAsync(usuario, password, referencia, Nothing)
        End Sub
        
        ''' <summary>
        ''' When several status checks run at once, each needs a distinct userState for handlers to
        ''' match answers to requests and for CancelAsync to target one of them.
        ''' </summary>
        Public Overloads Sub EstatusCancelacionAsincronaAsync(ByVal usuario As String, ByVal password As String, ByVal referencia As String, ByVal userState As Object)
            If (Me.EstatusCancelacionAsincronaOperationCompleted Is Nothing) Then
                Me.EstatusCancelacionAsincronaOperationCompleted = AddressOf Me.OnEstatusCancelacionAsincronaOperationCompleted
            End If
            ' The three-element array must match the synchronous call exactly, in count and in
            ' order.
            Me.InvokeAsync("EstatusCancelacionAsincrona", New Object() {usuario, password, referencia}, Me.EstatusCancelacionAsincronaOperationCompleted, userState)
        End Sub
        
        Private Sub OnEstatusCancelacionAsincronaOperationCompleted(ByVal arg As Object)
            ' With no handler attached, no event args are built and the status answer is lost.
            If (Not (Me.EstatusCancelacionAsincronaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The status response reaches handlers only through
                ' EstatusCancelacionAsincronaCompletedEventArgs.
                RaiseEvent EstatusCancelacionAsincronaCompleted(Me, New EstatusCancelacionAsincronaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This returns RespuestaTFD33, the same type as TimbrarCFDI. LogoBase64 is sent as Base64
        ''' text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ObtenerPDF", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerPDF(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uUID As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal LogoBase64 As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' LogoBase64 is sent as ordinary text after uUID. Passing Nothing sends a nil element
            ' rather than leaving the element out.
            Dim results() As Object = Me.Invoke("ObtenerPDF", New Object() {usuario, password, uUID, LogoBase64})
            ' The response type matches TimbrarCFDI, so code that reads RespuestaTFD33 can handle
            ' both results.
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        ''' <summary>
        ''' Short form: userState is Nothing.
        ''' </summary>
        Public Overloads Sub ObtenerPDFAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal LogoBase64 As String)
            Me.ObtenerPDFAsync(usuario, password, uUID, LogoBase64, Nothing)
        End Sub
        
        ''' <summary>
        ''' Forwards uUID and LogoBase64 in the same positions as the synchronous ObtenerPDF.
        ''' </summary>
        Public Overloads Sub ObtenerPDFAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal LogoBase64 As String, ByVal userState As Object)
            If (Me.ObtenerPDFOperationCompleted Is Nothing) Then
                ' First use creates the delegate. Later calls find it set and go straight to
                ' InvokeAsync.
                Me.ObtenerPDFOperationCompleted = AddressOf Me.OnObtenerPDFOperationCompleted
            End If
            ' Returns before the PDF arrives. The RespuestaTFD33 comes back only through
            ' ObtenerPDFCompleted.
            Me.InvokeAsync("ObtenerPDF", New Object() {usuario, password, uUID, LogoBase64}, Me.ObtenerPDFOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerPDFOperationCompleted(ByVal arg As Object)
            ' Skips all work when nobody is listening for ObtenerPDFCompleted.
            If (Not (Me.ObtenerPDFCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies the four completion values into ObtenerPDFCompletedEventArgs for
                ' handlers.
                RaiseEvent ObtenerPDFCompleted(Me, New ObtenerPDFCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This takes only the account credentials and uUID and returns RespuestaTFD33.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ObtenerAcuseEnvio", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerAcuseEnvio(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uUID As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' Three values are sent, usuario, password and uUID, each as a nullable element.
            Dim results() As Object = Me.Invoke("ObtenerAcuseEnvio", New Object() {usuario, password, uUID})
            ' Casts index 0 to RespuestaTFD33. Nothing passes through if the service returned a
            ' nil element.
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        ''' <summary>
        ''' Nothing is forwarded as userState.
        ''' </summary>
        Public Overloads Sub ObtenerAcuseEnvioAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String)
            Me.ObtenerAcuseEnvioAsync(usuario, password, uUID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sends the same three values as the synchronous ObtenerAcuseEnvio, in the same order.
        ''' </summary>
        Public Overloads Sub ObtenerAcuseEnvioAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal userState As Object)
            If (Me.ObtenerAcuseEnvioOperationCompleted Is Nothing) Then
                Me.ObtenerAcuseEnvioOperationCompleted = AddressOf Me.OnObtenerAcuseEnvioOperationCompleted
            End If
            ' The outcome arrives through ObtenerAcuseEnvioCompleted, not
            ' ObtenerAcuseCancelacionCompleted, even though both events carry RespuestaTFD33.
            Me.InvokeAsync("ObtenerAcuseEnvio", New Object() {usuario, password, uUID}, Me.ObtenerAcuseEnvioOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerAcuseEnvioOperationCompleted(ByVal arg As Object)
            ' Nothing happens here without a subscriber.
            If (Not (Me.ObtenerAcuseEnvioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the finished call's four values in ObtenerAcuseEnvioCompletedEventArgs.
                RaiseEvent ObtenerAcuseEnvioCompleted(Me, New ObtenerAcuseEnvioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The arguments match ObtenerAcuseEnvio; only the operation name differs, so a mix-up
        ''' compiles.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ObtenerAcuseCancelacion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerAcuseCancelacion(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uUID As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' The operation name string is the only thing that sets this call apart from
            ' ObtenerAcuseEnvio. Invoke looks up the method by this name, so it must equal the
            ' method's own name.
            Dim results() As Object = Me.Invoke("ObtenerAcuseCancelacion", New Object() {usuario, password, uUID})
            ' The cast is identical to ObtenerAcuseEnvio, so the result type alone cannot show
            ' which acuse came back.
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        ''' <summary>
        ''' Short form with Nothing as userState.
        ''' </summary>
        Public Overloads Sub ObtenerAcuseCancelacionAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String)
            Me.ObtenerAcuseCancelacionAsync(usuario, password, uUID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Keeps uUID in third position, matching the synchronous form.
        ''' </summary>
        Public Overloads Sub ObtenerAcuseCancelacionAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal userState As Object)
            If (Me.ObtenerAcuseCancelacionOperationCompleted Is Nothing) Then
                Me.ObtenerAcuseCancelacionOperationCompleted = AddressOf Me.OnObtenerAcuseCancelacionOperationCompleted
            End If
            ' Completion is reported through ObtenerAcuseCancelacionCompleted.
            Me.InvokeAsync("ObtenerAcuseCancelacion", New Object() {usuario, password, uUID}, Me.ObtenerAcuseCancelacionOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerAcuseCancelacionOperationCompleted(ByVal arg As Object)
            ' Returns without work when no handler is attached.
            If (Not (Me.ObtenerAcuseCancelacionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args carry the RespuestaTFD33 for the cancellation acuse.
                RaiseEvent ObtenerAcuseCancelacionCompleted(Me, New ObtenerAcuseCancelacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This authenticates with passwordActual in place of the password parameter the other
        ''' operations take.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/CambiarPassword", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CambiarPassword(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordActual As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordNuevo As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' passwordActual sits in the second position, where other operations put password. It
            ' goes out under its own element name, passwordActual.
            Dim results() As Object = Me.Invoke("CambiarPassword", New Object() {usuario, passwordActual, passwordNuevo})
            ' Nothing on this object changes after a successful call. Later operations still send
            ' whatever password the caller passes to them.
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        ''' <summary>
        ''' userState is Nothing for this form.
        ''' </summary>
        Public Overloads Sub CambiarPasswordAsync(ByVal usuario As String, ByVal passwordActual As String, ByVal passwordNuevo As String)
            Me.CambiarPasswordAsync(usuario, passwordActual, passwordNuevo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Keeps the current and new passwords in the same order as the synchronous
        ''' CambiarPassword; swapping them would still compile.
        ''' </summary>
        Public Overloads Sub CambiarPasswordAsync(ByVal usuario As String, ByVal passwordActual As String, ByVal passwordNuevo As String, ByVal userState As Object)
            If (Me.CambiarPasswordOperationCompleted Is Nothing) Then
                Me.CambiarPasswordOperationCompleted = AddressOf Me.OnCambiarPasswordOperationCompleted
            End If
            ' The result, including a rejected change, is reported only through
            ' CambiarPasswordCompleted.
            Me.InvokeAsync("CambiarPassword", New Object() {usuario, passwordActual, passwordNuevo}, Me.CambiarPasswordOperationCompleted, userState)
        End Sub
        
        Private Sub OnCambiarPasswordOperationCompleted(ByVal arg As Object)
            ' An unobserved password change leaves no trace on this object.
            If (Not (Me.CambiarPasswordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the four completion values to CambiarPasswordCompletedEventArgs.
                RaiseEvent CambiarPasswordCompleted(Me, New CambiarPasswordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This looks up by uUID and returns RespuestaTFD33.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarComplementoTimbre", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarComplementoTimbre(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uUID As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' uUID is the only lookup key sent besides the account credentials.
            Dim results() As Object = Me.Invoke("ConsultarComplementoTimbre", New Object() {usuario, password, uUID})
            ' Index 0 becomes RespuestaTFD33, or Nothing for a nil response.
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub ConsultarComplementoTimbreAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String)
            Me.ConsultarComplementoTimbreAsync(usuario, password, uUID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sends the same three values as the synchronous call.
        ''' </summary>
        Public Overloads Sub ConsultarComplementoTimbreAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal userState As Object)
            If (Me.ConsultarComplementoTimbreOperationCompleted Is Nothing) Then
                Me.ConsultarComplementoTimbreOperationCompleted = AddressOf Me.OnConsultarComplementoTimbreOperationCompleted
            End If
            ' Returns immediately; the answer arrives through ConsultarComplementoTimbreCompleted.
            Me.InvokeAsync("ConsultarComplementoTimbre", New Object() {usuario, password, uUID}, Me.ConsultarComplementoTimbreOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultarComplementoTimbreOperationCompleted(ByVal arg As Object)
            ' Without a subscriber the result is dropped.
            If (Not (Me.ConsultarComplementoTimbreCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes Results, Error, Cancelled and UserState through unchanged.
                RaiseEvent ConsultarComplementoTimbreCompleted(Me, New ConsultarComplementoTimbreCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This looks up by referencia, the same value TimbrarCFDI accepts.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarTimbrePorReferencia", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarTimbrePorReferencia(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal referencia As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' Three elements are sent, with referencia last.
            Dim results() As Object = Me.Invoke("ConsultarTimbrePorReferencia", New Object() {usuario, password, referencia})
            ' Cast to RespuestaTFD33, the same type TimbrarCFDI returns for the original request.
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        ''' <summary>
        ''' userState is Nothing here.
        ''' </summary>
        Public Overloads Sub ConsultarTimbrePorReferenciaAsync(ByVal usuario As String, ByVal password As String, ByVal referencia As String)
            Me.ConsultarTimbrePorReferenciaAsync(usuario, password, referencia, Nothing)
        End Sub
        
        ''' <summary>
        ''' Keeps referencia in third position, as the synchronous form does.
        ''' </summary>
        Public Overloads Sub ConsultarTimbrePorReferenciaAsync(ByVal usuario As String, ByVal password As String, ByVal referencia As String, ByVal userState As Object)
            If (Me.ConsultarTimbrePorReferenciaOperationCompleted Is Nothing) Then
                Me.ConsultarTimbrePorReferenciaOperationCompleted = AddressOf Me.OnConsultarTimbrePorReferenciaOperationCompleted
            End If
            ' Completion is reported through ConsultarTimbrePorReferenciaCompleted.
            Me.InvokeAsync("ConsultarTimbrePorReferencia", New Object() {usuario, password, referencia}, Me.ConsultarTimbrePorReferenciaOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultarTimbrePorReferenciaOperationCompleted(ByVal arg As Object)
            ' Returns without building args when no one listens.
            If (Not (Me.ConsultarTimbrePorReferenciaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion values for ConsultarTimbrePorReferenciaCompleted handlers.
                RaiseEvent ConsultarTimbrePorReferenciaCompleted(Me, New ConsultarTimbrePorReferenciaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This looks up by the sello text and returns RespuestaTFD33.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarTimbrePorSello", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarTimbrePorSello(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal sello As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' sello is sent as a single string element after the account credentials.
            Dim results() As Object = Me.Invoke("ConsultarTimbrePorSello", New Object() {usuario, password, sello})
            ' Yields RespuestaTFD33, or Nothing for a nil response element.
            Return CType(results(0),RespuestaTFD33)
        End Function
        
        ''' <summary>
        ''' Short form: userState is Nothing.
        ''' </summary>
        Public Overloads Sub ConsultarTimbrePorSelloAsync(ByVal usuario As String, ByVal password As String, ByVal sello As String)
            Me.ConsultarTimbrePorSelloAsync(usuario, password, sello, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sends the same three values, in the same order, as ConsultarTimbrePorSello.
        ''' </summary>
        Public Overloads Sub ConsultarTimbrePorSelloAsync(ByVal usuario As String, ByVal password As String, ByVal sello As String, ByVal userState As Object)
            If (Me.ConsultarTimbrePorSelloOperationCompleted Is Nothing) Then
                Me.ConsultarTimbrePorSelloOperationCompleted = AddressOf Me.OnConsultarTimbrePorSelloOperationCompleted
            End If
            ' Returns at once; the result comes through ConsultarTimbrePorSelloCompleted.
            Me.InvokeAsync("ConsultarTimbrePorSello", New Object() {usuario, password, sello}, Me.ConsultarTimbrePorSelloOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultarTimbrePorSelloOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the lookup result is discarded.
            If (Not (Me.ConsultarTimbrePorSelloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies the four values from the base args into the typed args.
                RaiseEvent ConsultarTimbrePorSelloCompleted(Me, New ConsultarTimbrePorSelloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This takes only usuario and password and returns RespuestaCreditos.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarCreditos", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarCreditos(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaCreditos
            ' The only operation here with just two arguments. The request wrapper holds usuario
            ' and password alone.
            Dim results() As Object = Me.Invoke("ConsultarCreditos", New Object() {usuario, password})
            ' Cast to RespuestaCreditos, a type no other operation returns.
            Return CType(results(0),RespuestaCreditos)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub ConsultarCreditosAsync(ByVal usuario As String, ByVal password As String)
            Me.ConsultarCreditosAsync(usuario, password, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sends only the account credentials, as the synchronous form does.
        ''' </summary>
        Public Overloads Sub ConsultarCreditosAsync(ByVal usuario As String, ByVal password As String, ByVal userState As Object)
            If (Me.ConsultarCreditosOperationCompleted Is Nothing) Then
                Me.ConsultarCreditosOperationCompleted = AddressOf Me.OnConsultarCreditosOperationCompleted
            End If
            ' The credit balance arrives later through ConsultarCreditosCompleted.
            Me.InvokeAsync("ConsultarCreditos", New Object() {usuario, password}, Me.ConsultarCreditosOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultarCreditosOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when no handler is attached.
            If (Not (Me.ConsultarCreditosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args carry the RespuestaCreditos along with Error and Cancelled.
                RaiseEvent ConsultarCreditosCompleted(Me, New ConsultarCreditosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The Specified flags follow the XmlSerializer pattern for optional value types and are
        ''' marked XmlIgnore. Passing False leaves fechaInicial, fechaFinal or filaInicial out of
        ''' the request, whatever the paired argument holds. Date and Integer cannot be Nothing, so
        ''' this is the only way to omit them.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarComprobantes", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarComprobantes(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, ByVal fechaInicial As Date, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal fechaInicialSpecified As Boolean, ByVal fechaFinal As Date, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal fechaFinalSpecified As Boolean, ByVal filaInicial As Integer, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal filaInicialSpecified As Boolean) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaReporte
            ' Each flag travels in the array right after its value, in declaration order. Dropping
            ' or reordering one shifts every later argument onto the wrong parameter.
            Dim results() As Object = Me.Invoke("ConsultarComprobantes", New Object() {usuario, password, fechaInicial, fechaInicialSpecified, fechaFinal, fechaFinalSpecified, filaInicial, filaInicialSpecified})
            ' The RespuestaReporte is cast from index 0, like the results of the other operations.
            Return CType(results(0),RespuestaReporte)
        End Function
        
        ''' <summary>
        ''' No overload omits the flags. With all three set to False, only usuario and password
        ''' reach the service.
        ''' </summary>
        Public Overloads Sub ConsultarComprobantesAsync(ByVal usuario As String, ByVal password As String, ByVal fechaInicial As Date, ByVal fechaInicialSpecified As Boolean, ByVal fechaFinal As Date, ByVal fechaFinalSpecified As Boolean, ByVal filaInicial As Integer, ByVal filaInicialSpecified As Boolean)
            Me.ConsultarComprobantesAsync(usuario, password, fechaInicial, fechaInicialSpecified, fechaFinal, fechaFinalSpecified, filaInicial, filaInicialSpecified, Nothing)
        End Sub
        
        ''' <summary>
        ''' Worked case: filaInicial 0 with its flag True sends an element holding 0, while the same
        ''' 0 with the flag False sends nothing. An unset Date holds 1 January 0001 and is sent as
        ''' that date if its flag is True.
        ''' </summary>
        Public Overloads Sub ConsultarComprobantesAsync(ByVal usuario As String, ByVal password As String, ByVal fechaInicial As Date, ByVal fechaInicialSpecified As Boolean, ByVal fechaFinal As Date, ByVal fechaFinalSpecified As Boolean, ByVal filaInicial As Integer, ByVal filaInicialSpecified As Boolean, ByVal userState As Object)
            If (Me.ConsultarComprobantesOperationCompleted Is Nothing) Then
                ' The delegate is created once and then reused for every report request.
                Me.ConsultarComprobantesOperationCompleted = AddressOf Me.OnConsultarComprobantesOperationCompleted
            End If
            ' This must pass the same eight values, in the same order, as the synchronous call.
            Me.InvokeAsync("ConsultarComprobantes", New Object() {usuario, password, fechaInicial, fechaInicialSpecified, fechaFinal, fechaFinalSpecified, filaInicial, filaInicialSpecified}, Me.ConsultarComprobantesOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultarComprobantesOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the report page is discarded.
            If (Not (Me.ConsultarComprobantesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the RespuestaReporte outcome in ConsultarComprobantesCompletedEventArgs.
                RaiseEvent ConsultarComprobantesCompleted(Me, New ConsultarComprobantesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The rfc argument is sent as given; its format is not checked before the call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ValidarRFC", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ValidarRFC(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal rfc As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaValidacionRFC
            ' rfc goes last, after the account credentials.
            Dim results() As Object = Me.Invoke("ValidarRFC", New Object() {usuario, password, rfc})
            ' RespuestaValidacionRFC is returned by this operation alone.
            Return CType(results(0),RespuestaValidacionRFC)
        End Function
        
        ''' <summary>
        ''' userState is Nothing for this form.
        ''' </summary>
        Public Overloads Sub ValidarRFCAsync(ByVal usuario As String, ByVal password As String, ByVal rfc As String)
            Me.ValidarRFCAsync(usuario, password, rfc, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sends the same three values as the synchronous ValidarRFC.
        ''' </summary>
        Public Overloads Sub ValidarRFCAsync(ByVal usuario As String, ByVal password As String, ByVal rfc As String, ByVal userState As Object)
            If (Me.ValidarRFCOperationCompleted Is Nothing) Then
                Me.ValidarRFCOperationCompleted = AddressOf Me.OnValidarRFCOperationCompleted
            End If
            ' The validation result arrives only through ValidarRFCCompleted.
            Me.InvokeAsync("ValidarRFC", New Object() {usuario, password, rfc}, Me.ValidarRFCOperationCompleted, userState)
        End Sub
        
        Private Sub OnValidarRFCOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, no args are built.
            If (Not (Me.ValidarRFCCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass through unchanged.
                RaiseEvent ValidarRFCCompleted(Me, New ValidarRFCCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This is keyed by rFCReceptor and returns RespuestaPeticionesPendientes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ObtenerPeticionesPendientesCancelacion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerPeticionesPendientesCancelacion(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal rFCReceptor As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaPeticionesPendientes
            ' rFCReceptor is the only lookup value sent besides the account credentials.
            Dim results() As Object = Me.Invoke("ObtenerPeticionesPendientesCancelacion", New Object() {usuario, password, rFCReceptor})
            ' Cast to RespuestaPeticionesPendientes, a type used only by this operation.
            Return CType(results(0),RespuestaPeticionesPendientes)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub ObtenerPeticionesPendientesCancelacionAsync(ByVal usuario As String, ByVal password As String, ByVal rFCReceptor As String)
            Me.ObtenerPeticionesPendientesCancelacionAsync(usuario, password, rFCReceptor, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sends rFCReceptor in the same position as the synchronous call.
        ''' </summary>
        Public Overloads Sub ObtenerPeticionesPendientesCancelacionAsync(ByVal usuario As String, ByVal password As String, ByVal rFCReceptor As String, ByVal userState As Object)
            If (Me.ObtenerPeticionesPendientesCancelacionOperationCompleted Is Nothing) Then
                Me.ObtenerPeticionesPendientesCancelacionOperationCompleted = AddressOf Me.OnObtenerPeticionesPendientesCancelacionOperationCompleted
            End If
            ' The list of pending requests arrives through
            ' ObtenerPeticionesPendientesCancelacionCompleted.
            Me.InvokeAsync("ObtenerPeticionesPendientesCancelacion", New Object() {usuario, password, rFCReceptor}, Me.ObtenerPeticionesPendientesCancelacionOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerPeticionesPendientesCancelacionOperationCompleted(ByVal arg As Object)
            ' Skipped entirely when there is no subscriber.
            If (Not (Me.ObtenerPeticionesPendientesCancelacionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion values in the matching typed args.
                RaiseEvent ObtenerPeticionesPendientesCancelacionCompleted(Me, New ObtenerPeticionesPendientesCancelacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Items of uUIDs use the same data-contract namespace as listaCFDI in the cancellation
        ''' calls. The receiver RFC, rather than the issuer RFC, identifies the account.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ProcesarAceptacionRechazo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProcesarAceptacionRechazo(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal rFCReceptor As String, <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")> ByVal uUIDs() As UUIDProcesarRespuesta, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal clavePrivada_Base64 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordClavePrivada As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaAceptacionRechazo
            ' uUIDs holds UUIDProcesarRespuesta items and sits fourth, followed by the key
            ' material. This follows the same layout as the cancellation calls, with the receiver
            ' in place of the issuer.
            Dim results() As Object = Me.Invoke("ProcesarAceptacionRechazo", New Object() {usuario, password, rFCReceptor, uUIDs, clavePrivada_Base64, passwordClavePrivada})
            ' Cast to RespuestaAceptacionRechazo, a type no other operation returns.
            Return CType(results(0),RespuestaAceptacionRechazo)
        End Function
        
        ''' <summary>
        ''' Short form: userState is Nothing.
        ''' </summary>
        Public Overloads Sub ProcesarAceptacionRechazoAsync(ByVal usuario As String, ByVal password As String, ByVal rFCReceptor As String, ByVal uUIDs() As UUIDProcesarRespuesta, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String)
            Me.ProcesarAceptacionRechazoAsync(usuario, password, rFCReceptor, uUIDs, clavePrivada_Base64, passwordClavePrivada, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sends the same six values as ProcesarAceptacionRechazo, in the same order.
        ''' </summary>
        Public Overloads Sub ProcesarAceptacionRechazoAsync(ByVal usuario As String, ByVal password As String, ByVal rFCReceptor As String, ByVal uUIDs() As UUIDProcesarRespuesta, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String, ByVal userState As Object)
            If (Me.ProcesarAceptacionRechazoOperationCompleted Is Nothing) Then
                Me.ProcesarAceptacionRechazoOperationCompleted = AddressOf Me.OnProcesarAceptacionRechazoOperationCompleted
            End If
            ' The key material travels in the asynchronous request exactly as in the synchronous
            ' one; the answer arrives through ProcesarAceptacionRechazoCompleted.
            Me.InvokeAsync("ProcesarAceptacionRechazo", New Object() {usuario, password, rFCReceptor, uUIDs, clavePrivada_Base64, passwordClavePrivada}, Me.ProcesarAceptacionRechazoOperationCompleted, userState)
        End Sub
        
        Private Sub OnProcesarAceptacionRechazoOperationCompleted(ByVal arg As Object)
            ' With no handler, the outcome of the acceptance or rejection is dropped.
            If (Not (Me.ProcesarAceptacionRechazoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the four completion values to ProcesarAceptacionRechazoCompletedEventArgs.
                RaiseEvent ProcesarAceptacionRechazoCompleted(Me, New ProcesarAceptacionRechazoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This has the same arguments and response type as CancelarCFDI; only the SOAPAction and
        ''' the wrapper element differ. Calling one in place of the other compiles without
        ''' complaint.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/CancelarCFDIConValidacion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CancelarCFDIConValidacion(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal rFCEmisor As String, <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")> ByVal listaCFDI() As DetalleCFDICancelacion, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal clavePrivada_Base64 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordClavePrivada As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaCancelacion
            ' The argument order matches CancelarCFDI, position for position.
            Dim results() As Object = Me.Invoke("CancelarCFDIConValidacion", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada})
            ' Uses the same cast as CancelarCFDI, so both calls yield RespuestaCancelacion and the
            ' caller must keep track of which one was made.
            Return CType(results(0),RespuestaCancelacion)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub CancelarCFDIConValidacionAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As DetalleCFDICancelacion, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String)
            Me.CancelarCFDIConValidacionAsync(usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sends the same six values, in the same order, as the synchronous form.
        ''' </summary>
        Public Overloads Sub CancelarCFDIConValidacionAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As DetalleCFDICancelacion, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String, ByVal userState As Object)
            If (Me.CancelarCFDIConValidacionOperationCompleted Is Nothing) Then
                Me.CancelarCFDIConValidacionOperationCompleted = AddressOf Me.OnCancelarCFDIConValidacionOperationCompleted
            End If
            ' The outcome is reported only through CancelarCFDIConValidacionCompleted, never
            ' through CancelarCFDICompleted.
            Me.InvokeAsync("CancelarCFDIConValidacion", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada}, Me.CancelarCFDIConValidacionOperationCompleted, userState)
        End Sub
        
        Private Sub OnCancelarCFDIConValidacionOperationCompleted(ByVal arg As Object)
            ' Returns without work when no one is subscribed.
            If (Not (Me.CancelarCFDIConValidacionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the RespuestaCancelacion outcome in the typed args for this operation.
                RaiseEvent CancelarCFDIConValidacionCompleted(Me, New CancelarCFDIConValidacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameter names here are capitalized differently from the other operations (UUID,
        ''' RFCReceptor, RFCEmisor). They become element names on the wire, so keep them exactly as
        ''' written.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarComprobantesRelacionados", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarComprobantesRelacionados(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal UUID As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal RFCReceptor As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal RFCEmisor As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal pfxReceptorBase64 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwdPfx As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaRelacionados
            ' pfxReceptorBase64 and passwdPfx are sent in the body next to the account
            ' credentials, in this order.
            Dim results() As Object = Me.Invoke("ConsultarComprobantesRelacionados", New Object() {usuario, password, UUID, RFCReceptor, RFCEmisor, pfxReceptorBase64, passwdPfx})
            ' RespuestaRelacionados is returned only by this operation.
            Return CType(results(0),RespuestaRelacionados)
        End Function
        
        ''' <summary>
        ''' userState is Nothing for this form.
        ''' </summary>
        Public Overloads Sub ConsultarComprobantesRelacionadosAsync(ByVal usuario As String, ByVal password As String, ByVal UUID As String, ByVal RFCReceptor As String, ByVal RFCEmisor As String, ByVal pfxReceptorBase64 As String, ByVal passwdPfx As String)
            Me.ConsultarComprobantesRelacionadosAsync(usuario, password, UUID, RFCReceptor, RFCEmisor, pfxReceptorBase64, passwdPfx, Nothing)
        End Sub
        
        Public Overloads Sub ConsultarComprobantesRelacionadosAsync(ByVal usuario As String, ByVal password As String, ByVal UUID As String, ByVal RFCReceptor As String, ByVal RFCEmisor As String, ByVal pfxReceptorBase64 As String, ByVal passwdPfx As String, ByVal userState As Object)
            If (Me.ConsultarComprobantesRelacionadosOperationCompleted Is Nothing) Then
                ' The delegate is built on the first asynchronous call and kept afterwards.
                Me.ConsultarComprobantesRelacionadosOperationCompleted = AddressOf Me.OnConsultarComprobantesRelacionadosOperationCompleted
            End If
            ' This must pass the same seven values, in the same order, as the synchronous call.
            Me.InvokeAsync("ConsultarComprobantesRelacionados", New Object() {usuario, password, UUID, RFCReceptor, RFCEmisor, pfxReceptorBase64, passwdPfx}, Me.ConsultarComprobantesRelacionadosOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultarComprobantesRelacionadosOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the related-documents result is discarded.
            If (Not (Me.ConsultarComprobantesRelacionadosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies Results, Error, Cancelled and UserState into
                ' ConsultarComprobantesRelacionadosCompletedEventArgs.
                RaiseEvent ConsultarComprobantesRelacionadosCompleted(Me, New ConsultarComprobantesRelacionadosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This cancels the pending asynchronous call started with the same userState. Only calls
        ''' started with a distinct userState can be singled out here.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Calls straight through to the base. Because the base method does the work, callers
            ' holding the base type get the same behavior.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only for an absolute URL whose host is localhost, in any letter case, on
        ''' port 1024 or above. Examples: an http URL to localhost on port 8080 gives True;
        ''' localhost over http with no port written reports 80 and gives False; an IP address gives
        ''' False, because only the host name text is compared.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing url, or the String.Empty instance, returns False before any parsing.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed string makes the Uri constructor throw UriFormatException.
            ' That exception reaches whoever assigned Url, including the constructor.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both tests must pass. Ports below 1024, including the scheme defaults 80 and 443,
            ' make the result False even for localhost.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' Reached only for localhost on a high port, the one case that the constructor and
                ' the Url setter treat as a local service.
                Return true
            End If
            ' Every other absolute URL ends here, whether it names a remote host or localhost on a
            ' low port.
            Return false
        End Function
    End Class
    
End Namespace
