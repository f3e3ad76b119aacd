' Exposes a remote SOAP service's eighteen operations as methods of one client object, each with a
' blocking form and an event-based non-blocking form. A blocking call packs its arguments into an
' object array and passes it, with the operation name, to the base class's Invoke. It then casts
' the first result back to the declared response type. A non-blocking call hands the same array to
' InvokeAsync with a per-operation callback that is created on first use and kept in a field. When
' the call ends, that callback wraps the outcome in an operation-specific args object and raises
' the matching Completed event. The endpoint address is read from application settings at
' construction, and the shadowed Url and UseDefaultCredentials properties share one flag, so
' default credentials switched on for a local endpoint are dropped again when the address moves
' elsewhere.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WSFEL

    ''' <summary>
    ''' The binding name and namespace tie every SOAP method below to one service binding.
    ''' XmlIncludeAttribute registers RespuestaBase with the XmlSerializer built for this client, so
    ''' elements declared as that type can be read and written. DebuggerStepThrough makes the
    ''' debugger step over these members instead of into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="soapHttpEndpoint", [Namespace]:="http://tempuri.org/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaBase))>  _
    Public Class soapHttpEndpoint
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Each of the eighteen SendOrPostCallback fields serves one operation's non-blocking form.
        ''' A field stays Nothing until the first call of its Async method creates the delegate, and
        ''' that delegate is then reused for every later call of the same operation on this
        ''' instance. None of the fields is read outside its own Async method.
        ''' </summary>
        Private TimbrarCFDIOperationCompleted As System.Threading.SendOrPostCallback

        Private CancelarCFDIOperationCompleted As System.Threading.SendOrPostCallback

        Private CancelacionAsincronaOperationCompleted As System.Threading.SendOrPostCallback

        Private EstatusCancelacionAsincronaOperationCompleted As System.Threading.SendOrPostCallback

        Private ObtenerPDFOperationCompleted As System.Threading.SendOrPostCallback

        Private ObtenerAcuseEnvioOperationCompleted As System.Threading.SendOrPostCallback

        Private ObtenerAcuseCancelacionOperationCompleted As System.Threading.SendOrPostCallback

        Private CambiarPasswordOperationCompleted As System.Threading.SendOrPostCallback

        Private ConsultarComplementoTimbreOperationCompleted As System.Threading.SendOrPostCallback

        Private ConsultarTimbrePorReferenciaOperationCompleted As System.Threading.SendOrPostCallback

        Private ConsultarTimbrePorSelloOperationCompleted As System.Threading.SendOrPostCallback

        Private ConsultarCreditosOperationCompleted As System.Threading.SendOrPostCallback

        Private ConsultarComprobantesOperationCompleted As System.Threading.SendOrPostCallback

        Private ValidarRFCOperationCompleted As System.Threading.SendOrPostCallback

        Private ObtenerPeticionesPendientesCancelacionOperationCompleted As System.Threading.SendOrPostCallback

        Private ProcesarAceptacionRechazoOperationCompleted As System.Threading.SendOrPostCallback

        Private CancelarCFDIConValidacionOperationCompleted As System.Threading.SendOrPostCallback

        Private ConsultarComprobantesRelacionadosOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' True once UseDefaultCredentials has been assigned through this class's property, or when
        ''' construction found a non-local endpoint. While it is False, the Url setter may turn
        ''' default credentials off by itself. Only the constructor ever sets it back to False.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        ''' <summary>
        ''' Reads the endpoint address once from the application settings. A later change to that
        ''' setting reaches only clients created afterwards, so redirect an existing instance by
        ''' assigning Url.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' This assignment runs through the shadowed Url setter below. When the base address is
            ' still Nothing, IsLocalFileSystemWebService returns False for it, so the setter just
            ' stores the value.
            Me.Url = My.MySettings.Default.VelneNix_WSFEL_WSTFD
            ' A setting value that is not an absolute URI makes the Uri parse inside
            ' IsLocalFileSystemWebService throw UriFormatException, and construction fails. For a
            ' localhost address on port 1024 or above, default credentials are switched on
            ' automatically.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This goes through the shadowed UseDefaultCredentials setter, which also raises
                ' useDefaultCredentialsSetExplicitly to True as a side effect.
                Me.UseDefaultCredentials = true
                ' Must follow the line above. It undoes the flag that setter just raised and marks
                ' the credentials as automatic, so the Url setter can withdraw them later. With
                ' the two lines swapped, the flag would stay True and the credentials would stay
                ' on after a move to a remote address.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A remote starting address counts as an explicit choice. From then on, moving
                ' between addresses never changes UseDefaultCredentials without the caller's
                ' involvement.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' Shadows the base Url so that leaving a local endpoint also drops default credentials
        ''' that only the constructor turned on. Example: a client built with a localhost address on
        ''' port 8080 starts with UseDefaultCredentials True and the flag False. Assigning an
        ''' address on another host then sets the base UseDefaultCredentials to False before the new
        ''' address is stored. Because this property shadows rather than overrides, an assignment
        ''' through a variable typed as the base class skips this logic.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three checks must hold: the current base address is local, the credentials
                ' were not set through this class's UseDefaultCredentials, and the new address is
                ' not local. Moving from one local port to another therefore keeps the credentials
                ' on. The new value is parsed only when the first two checks pass; if it is not an
                ' absolute URI, UriFormatException is thrown and the address stays unchanged.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly rather than through the shadowed setter,
                    ' so the flag stays False and the credentials are still treated as
                    ' automatically managed.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Stored only after the credential check, because that check must compare against
                ' the previous base address, not the new one.
                MyBase.Url = value
            End Set
        End Property

        ''' <summary>
        ''' Any assignment through this property, True or False, marks the credentials as explicitly
        ''' chosen. After that, the Url setter leaves them alone for the life of the instance. An
        ''' assignment made through a base-typed reference bypasses this setter and leaves the flag
        ''' as it was.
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

        ''' <summary>
        ''' Each Completed event is raised by the matching On…OperationCompleted callback once a
        ''' non-blocking call ends, whether it succeeded, failed or was cancelled. The args carry
        ''' the error and cancelled state alongside any result. Delivery goes through the
        ''' synchronization context captured when InvokeAsync was called, so handlers of a call
        ''' started on a UI thread run on that thread.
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

        Public Event ConsultarTimbrePorSelloCompleted As ConsultarTimbrePorSelloCompletedEventHandler

        Public Event ConsultarCreditosCompleted As ConsultarCreditosCompletedEventHandler

        Public Event ConsultarComprobantesCompleted As ConsultarComprobantesCompletedEventHandler

        Public Event ValidarRFCCompleted As ValidarRFCCompletedEventHandler

        Public Event ObtenerPeticionesPendientesCancelacionCompleted As ObtenerPeticionesPendientesCancelacionCompletedEventHandler

        Public Event ProcesarAceptacionRechazoCompleted As ProcesarAceptacionRechazoCompletedEventHandler

        Public Event CancelarCFDIConValidacionCompleted As CancelarCFDIConValidacionCompletedEventHandler

        Public Event ConsultarComprobantesRelacionadosCompleted As ConsultarComprobantesRelacionadosCompletedEventHandler

        ''' <summary>
        ''' Blocking call. It sends usuario, password, cadenaXML and referencia as child elements of
        ''' one wrapper element named after the operation, using literal encoding, and waits for the
        ''' reply. IsNullable on each parameter means a Nothing argument is sent as an element
        ''' marked nil rather than being left out. A SOAP fault comes back as a SoapException and a
        ''' transport failure as a WebException, both thrown straight to the caller.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/TimbrarCFDI", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TimbrarCFDI(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal cadenaXML As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal referencia As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' Invoke looks up the SOAP metadata from the attribute above by this name string, so
            ' the string must equal the method's own name. The array order must match the
            ' signature, because values are paired with parameters by position.
            Dim results() As Object = Me.Invoke("TimbrarCFDI", New Object() {usuario, password, cadenaXML, referencia})
            ' Index 0 holds the deserialized return element. A nil response yields Nothing, which
            ' this cast passes through unchanged.
            Return CType(results(0),RespuestaTFD33)
        End Function

        ''' <summary>
        ''' Forwards with a Nothing userState. The completion args then give no way to tell this
        ''' call apart from other calls started the same way.
        ''' </summary>
        Public Overloads Sub TimbrarCFDIAsync(ByVal usuario As String, ByVal password As String, ByVal cadenaXML As String, ByVal referencia As String)
            Me.TimbrarCFDIAsync(usuario, password, cadenaXML, referencia, Nothing)
        End Sub

        ''' <summary>
        ''' Starts the call and returns at once. The result arrives only through
        ''' TimbrarCFDICompleted, never as a return value. userState comes back in that event's args
        ''' and is the key CancelAsync uses to find this call.
        ''' </summary>
        Public Overloads Sub TimbrarCFDIAsync(ByVal usuario As String, ByVal password As String, ByVal cadenaXML As String, ByVal referencia As String, ByVal userState As Object)
            ' The callback is bound on first use and cached, so repeated calls share one delegate
            ' instance instead of creating a new one each time.
            If (Me.TimbrarCFDIOperationCompleted Is Nothing) Then
                Me.TimbrarCFDIOperationCompleted = AddressOf Me.OnTimbrarCFDIOperationCompleted
            End If
            ' Packs the arguments the same way as the blocking TimbrarCFDI and uses the same name
            ' string, so both forms share one set of SOAP metadata. The base class performs the
            ' request and later invokes the cached callback with an InvokeCompletedEventArgs.
            Me.InvokeAsync("TimbrarCFDI", New Object() {usuario, password, cadenaXML, referencia}, Me.TimbrarCFDIOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' arg is the InvokeCompletedEventArgs the base class passes to the callback; anything else
        ''' would fail the cast below with InvalidCastException.
        ''' </summary>
        Private Sub OnTimbrarCFDIOperationCompleted(ByVal arg As Object)
            ' TimbrarCFDICompletedEvent is the delegate field Visual Basic creates behind the
            ' event. When no handler is attached, the cast and the args object are skipped and the
            ' outcome, including any error, is discarded.
            If (Not (Me.TimbrarCFDICompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied unchanged into the
                ' operation-specific args type, which handlers receive instead of the base class
                ' args.
                RaiseEvent TimbrarCFDICompleted(Me, New TimbrarCFDICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Sends the account credentials, the issuer RFC, a list of DetalleCFDICancelacion entries,
        ''' and a Base64 private key with its password. The array becomes one wrapper element whose
        ''' items use the namespace named in XmlArrayItemAttribute. A Nothing array is sent as a nil
        ''' element, while an empty array is sent as an empty wrapper.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/CancelarCFDI", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CancelarCFDI(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal rFCEmisor As String, <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")> ByVal listaCFDI() As DetalleCFDICancelacion, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal clavePrivada_Base64 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordClavePrivada As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaCancelacion
            ' Six values in signature order. The array goes in as a single entry of the object
            ' array, not spread out.
            Dim results() As Object = Me.Invoke("CancelarCFDI", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada})
            ' Deserialized as RespuestaCancelacion, the same response type
            ' CancelarCFDIConValidacion returns.
            Return CType(results(0),RespuestaCancelacion)
        End Function

        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub CancelarCFDIAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As DetalleCFDICancelacion, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String)
            Me.CancelarCFDIAsync(usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada, Nothing)
        End Sub

        ''' <summary>
        ''' Non-blocking form; the outcome arrives through CancelarCFDICompleted, and userState
        ''' identifies this call there and to CancelAsync.
        ''' </summary>
        Public Overloads Sub CancelarCFDIAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As DetalleCFDICancelacion, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String, ByVal userState As Object)
            If (Me.CancelarCFDIOperationCompleted Is Nothing) Then
                Me.CancelarCFDIOperationCompleted = AddressOf Me.OnCancelarCFDIOperationCompleted
            End If
            ' Uses the same operation name string as the blocking CancelarCFDI, so both forms read
            ' the same SOAP action and namespaces.
            Me.InvokeAsync("CancelarCFDI", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada}, Me.CancelarCFDIOperationCompleted, userState)
        End Sub

        Private Sub OnCancelarCFDIOperationCompleted(ByVal arg As Object)
            ' Without a handler on CancelarCFDICompleted, nothing further happens and any error
            ' from the call goes unreported.
            If (Not (Me.CancelarCFDICompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CancelarCFDICompleted(Me, New CancelarCFDICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Unlike CancelarCFDI, listaCFDI here is a plain String array, and its items are written
        ''' in a different array-item namespace taken from XmlArrayItemAttribute. The two attributes
        ''' are not interchangeable: copying one method's attribute onto the other would change the
        ''' element namespaces the service receives. The reply is read as
        ''' RespuestaCancelacionAsincrona, not RespuestaCancelacion.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/CancelacionAsincrona", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CancelacionAsincrona(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal rFCEmisor As String, <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.microsoft.com/2003/10/Serialization/Arrays")> ByVal listaCFDI() As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal clavePrivada_Base64 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordClavePrivada As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaCancelacionAsincrona
            ' Same six-position layout as CancelarCFDI, but the fourth entry is a String array.
            Dim results() As Object = Me.Invoke("CancelacionAsincrona", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada})
            Return CType(results(0),RespuestaCancelacionAsincrona)
        End Function

        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub CancelacionAsincronaAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As String, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String)
            Me.CancelacionAsincronaAsync(usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada, Nothing)
        End Sub

        ''' <summary>
        ''' Non-blocking form; the outcome is delivered through CancelacionAsincronaCompleted.
        ''' </summary>
        Public Overloads Sub CancelacionAsincronaAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As String, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String, ByVal userState As Object)
            If (Me.CancelacionAsincronaOperationCompleted Is Nothing) Then
                Me.CancelacionAsincronaOperationCompleted = AddressOf Me.OnCancelacionAsincronaOperationCompleted
            End If
            Me.InvokeAsync("CancelacionAsincrona", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada}, Me.CancelacionAsincronaOperationCompleted, userState)
        End Sub

        Private Sub OnCancelacionAsincronaOperationCompleted(ByVal arg As Object)
            ' Checks the backing field of CancelacionAsincronaCompleted, so args are built only
            ' when a handler is attached.
            If (Not (Me.CancelacionAsincronaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CancelacionAsincronaCompleted(Me, New CancelacionAsincronaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes only the account credentials and a referencia string; no key material or list is
        ''' sent, and the reply is read as RespuestaEstatusCancelacionAsincrona.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/EstatusCancelacionAsincrona", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EstatusCancelacionAsincrona(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal referencia As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaEstatusCancelacionAsincrona
            ' Three values in signature order; referencia is sent as nil when it is Nothing.
            Dim results() As Object = Me.Invoke("EstatusCancelacionAsincrona", New Object() {usuario, password, referencia})
            Return CType(results(0),RespuestaEstatusCancelacionAsincrona)
        End Function

        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub EstatusCancelacionAsincronaAsync(ByVal usuario As String, ByVal password As String, ByVal referencia As String)
            Me.EstatusCancelacionAsincronaAsync(usuario, password, referencia, Nothing)
        End Sub

        ''' <summary>
        ''' Non-blocking form; completes through EstatusCancelacionAsincronaCompleted.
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

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ObtenerPDF", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerPDF(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uUID As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal LogoBase64 As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' Four values in signature order; a Nothing LogoBase64 is still sent, as a nil
            ' element.
            Dim results() As Object = Me.Invoke("ObtenerPDF", New Object() {usuario, password, uUID, LogoBase64})
            Return CType(results(0),RespuestaTFD33)
        End Function

        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub ObtenerPDFAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String, ByVal LogoBase64 As String)
            Me.ObtenerPDFAsync(usuario, password, uUID, LogoBase64, Nothing)
        End Sub

        ''' <summary>
        ''' Non-blocking form; completes through ObtenerPDFCompleted.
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
        ''' Three-argument lookup by uUID, with the reply read as RespuestaTFD33.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ObtenerAcuseEnvio", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerAcuseEnvio(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uUID As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' The name string selects both the SOAP action and the wrapper element name for this
            ' request.
            Dim results() As Object = Me.Invoke("ObtenerAcuseEnvio", New Object() {usuario, password, uUID})
            Return CType(results(0),RespuestaTFD33)
        End Function

        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub ObtenerAcuseEnvioAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String)
            Me.ObtenerAcuseEnvioAsync(usuario, password, uUID, Nothing)
        End Sub

        ''' <summary>
        ''' Non-blocking form; completes through ObtenerAcuseEnvioCompleted.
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
        ''' Has the same three-argument shape and return type as ObtenerAcuseEnvio; only the
        ''' operation name and SOAP action set the two apart.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ObtenerAcuseCancelacion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerAcuseCancelacion(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uUID As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' Because the signatures match, this string is the only thing that routes the call
            ' here rather than to ObtenerAcuseEnvio's metadata.
            Dim results() As Object = Me.Invoke("ObtenerAcuseCancelacion", New Object() {usuario, password, uUID})
            Return CType(results(0),RespuestaTFD33)
        End Function

        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub ObtenerAcuseCancelacionAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String)
            Me.ObtenerAcuseCancelacionAsync(usuario, password, uUID, Nothing)
        End Sub

        ''' <summary>
        ''' Non-blocking form; completes through ObtenerAcuseCancelacionCompleted.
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
        ''' The arguments are usuario, passwordActual and passwordNuevo, and those names become the
        ''' request's element names. The reply is read as RespuestaTFD33.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/CambiarPassword", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CambiarPassword(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordActual As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordNuevo As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' Position, not name, places each value, so passwordActual must stay second and
            ' passwordNuevo third in this array to match the signature.
            Dim results() As Object = Me.Invoke("CambiarPassword", New Object() {usuario, passwordActual, passwordNuevo})
            Return CType(results(0),RespuestaTFD33)
        End Function

        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub CambiarPasswordAsync(ByVal usuario As String, ByVal passwordActual As String, ByVal passwordNuevo As String)
            Me.CambiarPasswordAsync(usuario, passwordActual, passwordNuevo, Nothing)
        End Sub

        ''' <summary>
        ''' Non-blocking form; completes through CambiarPasswordCompleted.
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
        ''' Three-argument lookup by uUID; the reply is read as RespuestaTFD33.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarComplementoTimbre", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarComplementoTimbre(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uUID As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' Three values in signature order.
            Dim results() As Object = Me.Invoke("ConsultarComplementoTimbre", New Object() {usuario, password, uUID})
            Return CType(results(0),RespuestaTFD33)
        End Function

        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub ConsultarComplementoTimbreAsync(ByVal usuario As String, ByVal password As String, ByVal uUID As String)
            Me.ConsultarComplementoTimbreAsync(usuario, password, uUID, Nothing)
        End Sub

        ''' <summary>
        ''' Non-blocking form; completes through ConsultarComplementoTimbreCompleted.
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
        ''' Takes a referencia value as the third argument instead of a uUID; the reply is read as
        ''' RespuestaTFD33.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarTimbrePorReferencia", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarTimbrePorReferencia(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal referencia As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' Three values in signature order.
            Dim results() As Object = Me.Invoke("ConsultarTimbrePorReferencia", New Object() {usuario, password, referencia})
            Return CType(results(0),RespuestaTFD33)
        End Function

        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub ConsultarTimbrePorReferenciaAsync(ByVal usuario As String, ByVal password As String, ByVal referencia As String)
            Me.ConsultarTimbrePorReferenciaAsync(usuario, password, referencia, Nothing)
        End Sub

        ''' <summary>
        ''' Non-blocking form; completes through ConsultarTimbrePorReferenciaCompleted.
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
        ''' Takes a sello string as the third argument; a Nothing sello is sent as a nil element
        ''' rather than omitted.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarTimbrePorSello", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarTimbrePorSello(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal sello As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaTFD33
            ' Three values in signature order.
            Dim results() As Object = Me.Invoke("ConsultarTimbrePorSello", New Object() {usuario, password, sello})
            Return CType(results(0),RespuestaTFD33)
        End Function

        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub ConsultarTimbrePorSelloAsync(ByVal usuario As String, ByVal password As String, ByVal sello As String)
            Me.ConsultarTimbrePorSelloAsync(usuario, password, sello, Nothing)
        End Sub

        ''' <summary>
        ''' Non-blocking form; completes through ConsultarTimbrePorSelloCompleted.
        ''' </summary>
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
        ''' The only operation here that sends nothing beyond the two account arguments; the reply
        ''' is read as RespuestaCreditos.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarCreditos", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarCreditos(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaCreditos
            ' A two-entry array, one per parameter.
            Dim results() As Object = Me.Invoke("ConsultarCreditos", New Object() {usuario, password})
            Return CType(results(0),RespuestaCreditos)
        End Function

        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub ConsultarCreditosAsync(ByVal usuario As String, ByVal password As String)
            Me.ConsultarCreditosAsync(usuario, password, Nothing)
        End Sub

        ''' <summary>
        ''' Non-blocking form; completes through ConsultarCreditosCompleted.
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
        ''' Date and Integer values cannot be Nothing, so each one is paired with a Specified flag
        ''' marked XmlIgnore. The flag is never sent itself; it decides whether its partner element
        ''' appears. Example: with fechaInicialSpecified True, fechaFinalSpecified False and
        ''' filaInicialSpecified True, the request carries the start date and the starting row but
        ''' no end date element, whatever fechaFinal holds.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarComprobantes", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarComprobantes(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, ByVal fechaInicial As Date, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal fechaInicialSpecified As Boolean, ByVal fechaFinal As Date, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal fechaFinalSpecified As Boolean, ByVal filaInicial As Integer, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal filaInicialSpecified As Boolean) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaReporte
            ' All eight values go into the array, flags included. The serializer uses the flags
            ' from their positions and leaves them out of the body, so each flag must sit right
            ' after the value it governs.
            Dim results() As Object = Me.Invoke("ConsultarComprobantes", New Object() {usuario, password, fechaInicial, fechaInicialSpecified, fechaFinal, fechaFinalSpecified, filaInicial, filaInicialSpecified})
            Return CType(results(0),RespuestaReporte)
        End Function

        ''' <summary>
        ''' Forwards with a Nothing userState, keeping all three value-and-flag pairs.
        ''' </summary>
        Public Overloads Sub ConsultarComprobantesAsync(ByVal usuario As String, ByVal password As String, ByVal fechaInicial As Date, ByVal fechaInicialSpecified As Boolean, ByVal fechaFinal As Date, ByVal fechaFinalSpecified As Boolean, ByVal filaInicial As Integer, ByVal filaInicialSpecified As Boolean)
            Me.ConsultarComprobantesAsync(usuario, password, fechaInicial, fechaInicialSpecified, fechaFinal, fechaFinalSpecified, filaInicial, filaInicialSpecified, Nothing)
        End Sub

        ''' <summary>
        ''' Non-blocking form; the same Specified rules apply, and the outcome arrives through
        ''' ConsultarComprobantesCompleted.
        ''' </summary>
        Public Overloads Sub ConsultarComprobantesAsync(ByVal usuario As String, ByVal password As String, ByVal fechaInicial As Date, ByVal fechaInicialSpecified As Boolean, ByVal fechaFinal As Date, ByVal fechaFinalSpecified As Boolean, ByVal filaInicial As Integer, ByVal filaInicialSpecified As Boolean, ByVal userState As Object)
            If (Me.ConsultarComprobantesOperationCompleted Is Nothing) Then
                Me.ConsultarComprobantesOperationCompleted = AddressOf Me.OnConsultarComprobantesOperationCompleted
            End If
            ' Same eight-entry layout as the blocking ConsultarComprobantes.
            Me.InvokeAsync("ConsultarComprobantes", New Object() {usuario, password, fechaInicial, fechaInicialSpecified, fechaFinal, fechaFinalSpecified, filaInicial, filaInicialSpecified}, Me.ConsultarComprobantesOperationCompleted, userState)
        End Sub

        Private Sub OnConsultarComprobantesOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsultarComprobantesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConsultarComprobantesCompleted(Me, New ConsultarComprobantesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Three-argument call whose third value is the rfc to check; the reply is read as
        ''' RespuestaValidacionRFC.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ValidarRFC", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ValidarRFC(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal rfc As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaValidacionRFC
            ' Three values in signature order.
            Dim results() As Object = Me.Invoke("ValidarRFC", New Object() {usuario, password, rfc})
            Return CType(results(0),RespuestaValidacionRFC)
        End Function

        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub ValidarRFCAsync(ByVal usuario As String, ByVal password As String, ByVal rfc As String)
            Me.ValidarRFCAsync(usuario, password, rfc, Nothing)
        End Sub

        ''' <summary>
        ''' Non-blocking form; completes through ValidarRFCCompleted.
        ''' </summary>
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
        ''' Sends the receptor RFC (rFCReceptor) rather than an issuer RFC; the reply is read as
        ''' RespuestaPeticionesPendientes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ObtenerPeticionesPendientesCancelacion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerPeticionesPendientesCancelacion(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal rFCReceptor As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaPeticionesPendientes
            ' Three values in signature order.
            Dim results() As Object = Me.Invoke("ObtenerPeticionesPendientesCancelacion", New Object() {usuario, password, rFCReceptor})
            Return CType(results(0),RespuestaPeticionesPendientes)
        End Function

        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub ObtenerPeticionesPendientesCancelacionAsync(ByVal usuario As String, ByVal password As String, ByVal rFCReceptor As String)
            Me.ObtenerPeticionesPendientesCancelacionAsync(usuario, password, rFCReceptor, Nothing)
        End Sub

        ''' <summary>
        ''' Non-blocking form; completes through ObtenerPeticionesPendientesCancelacionCompleted.
        ''' </summary>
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
        ''' Sends the receptor RFC, an array of UUIDProcesarRespuesta items, and a Base64 private
        ''' key with its password. The items use the same array-item namespace as the
        ''' DetalleCFDICancelacion lists of the cancellation calls. A Nothing array is sent as nil.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ProcesarAceptacionRechazo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProcesarAceptacionRechazo(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal rFCReceptor As String, <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")> ByVal uUIDs() As UUIDProcesarRespuesta, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal clavePrivada_Base64 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordClavePrivada As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaAceptacionRechazo
            ' Six values in signature order, with uUIDs passed as a single entry.
            Dim results() As Object = Me.Invoke("ProcesarAceptacionRechazo", New Object() {usuario, password, rFCReceptor, uUIDs, clavePrivada_Base64, passwordClavePrivada})
            Return CType(results(0),RespuestaAceptacionRechazo)
        End Function

        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub ProcesarAceptacionRechazoAsync(ByVal usuario As String, ByVal password As String, ByVal rFCReceptor As String, ByVal uUIDs() As UUIDProcesarRespuesta, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String)
            Me.ProcesarAceptacionRechazoAsync(usuario, password, rFCReceptor, uUIDs, clavePrivada_Base64, passwordClavePrivada, Nothing)
        End Sub

        ''' <summary>
        ''' Non-blocking form; completes through ProcesarAceptacionRechazoCompleted.
        ''' </summary>
        Public Overloads Sub ProcesarAceptacionRechazoAsync(ByVal usuario As String, ByVal password As String, ByVal rFCReceptor As String, ByVal uUIDs() As UUIDProcesarRespuesta, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String, ByVal userState As Object)
            If (Me.ProcesarAceptacionRechazoOperationCompleted Is Nothing) Then
                Me.ProcesarAceptacionRechazoOperationCompleted = AddressOf Me.OnProcesarAceptacionRechazoOperationCompleted
            End If
            Me.InvokeAsync("ProcesarAceptacionRechazo", New Object() {usuario, password, rFCReceptor, uUIDs, clavePrivada_Base64, passwordClavePrivada}, Me.ProcesarAceptacionRechazoOperationCompleted, userState)
        End Sub

        Private Sub OnProcesarAceptacionRechazoOperationCompleted(ByVal arg As Object)
            If (Not (Me.ProcesarAceptacionRechazoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProcesarAceptacionRechazoCompleted(Me, New ProcesarAceptacionRechazoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Has the same signature, array-item namespace and RespuestaCancelacion return type as
        ''' CancelarCFDI. Only the operation name and SOAP action differ, so the strings passed to
        ''' Invoke and InvokeAsync are all that distinguish the two.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/CancelarCFDIConValidacion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CancelarCFDIConValidacion(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal rFCEmisor As String, <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")> ByVal listaCFDI() As DetalleCFDICancelacion, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal clavePrivada_Base64 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwordClavePrivada As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaCancelacion
            ' Keep this name string distinct from CancelarCFDI; reusing that one would send this
            ' request under the other operation's action.
            Dim results() As Object = Me.Invoke("CancelarCFDIConValidacion", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada})
            Return CType(results(0),RespuestaCancelacion)
        End Function

        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub CancelarCFDIConValidacionAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As DetalleCFDICancelacion, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String)
            Me.CancelarCFDIConValidacionAsync(usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada, Nothing)
        End Sub

        ''' <summary>
        ''' Non-blocking form; completes through CancelarCFDIConValidacionCompleted.
        ''' </summary>
        Public Overloads Sub CancelarCFDIConValidacionAsync(ByVal usuario As String, ByVal password As String, ByVal rFCEmisor As String, ByVal listaCFDI() As DetalleCFDICancelacion, ByVal clavePrivada_Base64 As String, ByVal passwordClavePrivada As String, ByVal userState As Object)
            If (Me.CancelarCFDIConValidacionOperationCompleted Is Nothing) Then
                Me.CancelarCFDIConValidacionOperationCompleted = AddressOf Me.OnCancelarCFDIConValidacionOperationCompleted
            End If
            Me.InvokeAsync("CancelarCFDIConValidacion", New Object() {usuario, password, rFCEmisor, listaCFDI, clavePrivada_Base64, passwordClavePrivada}, Me.CancelarCFDIConValidacionOperationCompleted, userState)
        End Sub

        Private Sub OnCancelarCFDIConValidacionOperationCompleted(ByVal arg As Object)
            If (Not (Me.CancelarCFDIConValidacionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CancelarCFDIConValidacionCompleted(Me, New CancelarCFDIConValidacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Parameters UUID, RFCReceptor and RFCEmisor start with capitals, unlike the other
        ''' methods, and that casing is what appears as element names on the wire. The call also
        ''' sends PFX content as Base64 text plus its password, seven values in all. The reply is
        ''' read as RespuestaRelacionados.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IWSCFDI33/ConsultarComprobantesRelacionados", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarComprobantesRelacionados(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal UUID As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal RFCReceptor As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal RFCEmisor As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal pfxReceptorBase64 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal passwdPfx As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RespuestaRelacionados
            ' Seven values in signature order; RFCReceptor must stay ahead of RFCEmisor to match
            ' the parameter positions.
            Dim results() As Object = Me.Invoke("ConsultarComprobantesRelacionados", New Object() {usuario, password, UUID, RFCReceptor, RFCEmisor, pfxReceptorBase64, passwdPfx})
            Return CType(results(0),RespuestaRelacionados)
        End Function

        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub ConsultarComprobantesRelacionadosAsync(ByVal usuario As String, ByVal password As String, ByVal UUID As String, ByVal RFCReceptor As String, ByVal RFCEmisor As String, ByVal pfxReceptorBase64 As String, ByVal passwdPfx As String)
            Me.ConsultarComprobantesRelacionadosAsync(usuario, password, UUID, RFCReceptor, RFCEmisor, pfxReceptorBase64, passwdPfx, Nothing)
        End Sub

        ''' <summary>
        ''' Non-blocking form; the outcome arrives through
        ''' ConsultarComprobantesRelacionadosCompleted.
        ''' </summary>
        Public Overloads Sub ConsultarComprobantesRelacionadosAsync(ByVal usuario As String, ByVal password As String, ByVal UUID As String, ByVal RFCReceptor As String, ByVal RFCEmisor As String, ByVal pfxReceptorBase64 As String, ByVal passwdPfx As String, ByVal userState As Object)
            If (Me.ConsultarComprobantesRelacionadosOperationCompleted Is Nothing) Then
                Me.ConsultarComprobantesRelacionadosOperationCompleted = AddressOf Me.OnConsultarComprobantesRelacionadosOperationCompleted
            End If
            Me.InvokeAsync("ConsultarComprobantesRelacionados", New Object() {usuario, password, UUID, RFCReceptor, RFCEmisor, pfxReceptorBase64, passwdPfx}, Me.ConsultarComprobantesRelacionadosOperationCompleted, userState)
        End Sub

        Private Sub OnConsultarComprobantesRelacionadosOperationCompleted(ByVal arg As Object)
            ' The same skip-when-unhandled check as the other callbacks, applied to the last of
            ' the eighteen events.
            If (Not (Me.ConsultarComprobantesRelacionadosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConsultarComprobantesRelacionadosCompleted(Me, New ConsultarComprobantesRelacionadosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Forwards to the base class, which cancels pending non-blocking calls started with this
        ''' userState; the cancelled call's completion args report Cancelled. Because this shadows
        ''' rather than overrides, a call through a base-typed reference goes straight to the base
        ''' method with the same effect.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and String.Empty return False before any parsing is attempted.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Any other string must be an absolute URI; otherwise the Uri constructor throws
            ' UriFormatException, which propagates to the constructor or Url setter that asked.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

End Namespace
