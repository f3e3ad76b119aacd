' Stamps and cancels CFDI tax documents through a provider's SOAP services, with separate test and
' production endpoints. The constructor fills every working field from one input string through
' Modulo.inicializaVariables and then loads the endpoint URLs from RutasPac.xml. AsignarAccion
' then picks a stamping or cancellation routine from the action and the test-mode flag. Outcomes
' are not thrown: they come back through Ack, the stamped XML or cancellation acknowledgment, and
' through CodigoError and DescripcionError, which the caller reads after AsignarAccion returns.
Imports FirmaSAT
Imports System.IO
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography
Imports System.Xml.Serialization
Imports System.Net
Imports System.Net.Security
Imports System.Globalization
Imports System.Threading
Imports Modulo
Imports CryptoSysPKI
Imports Log.Service
Imports Log.Service.Contract.Interface
Imports VelneNix.TimbradoPRODPCCE
Imports Log.Service.Manager

Public Class FEL
    ''' <summary>
    ''' Credentials, certificate and key paths, and key passwords used by both stamping and
    ''' cancellation; all are set by the constructor's call to Modulo.inicializaVariables.
    ''' </summary>
    Dim mUser As String
    Dim mpwd As String
    Dim mIDsesion As String
    Dim mAccion As String
    Dim mRutaCer As String
    Dim mRutaKey As String
    Dim mPwdKey As String
    Dim mPwdPfx As String

    ''' <summary>
    ''' Request data (UUIDs, RFCs, total, file paths) and mode switches, also filled by the
    ''' constructor; the methods below read them but never re-parse the input.
    ''' </summary>
    Dim mUuidArray() As String
    Dim mUuid As String
    Dim mRfc As String
    Dim mRfcReceptor As String
    Dim mTotal As String
    Dim mRespuesta() As String
    Dim mPfx() As Byte
    Dim mack As String
    Dim mCodigoError As String
    Dim mDescripcionError As String
    Dim mtext As String
    Dim mFecha As String
    Dim mSelloCancelacion() As Byte
    Dim mRutaArchivo As String
    Dim mRutaArchivoAddenda As String
    Dim mRutaXMLCFDI As String
    Dim mXml As String
    Dim mModoPruebas As Boolean
    Dim m_Success As Boolean
    Dim Modulo As New Modulo.Modulo
    Dim mToken As String
    Dim mCuenta As String
    Dim mRutaArchivoOut As String
    Dim mGuardaArchivo As Boolean
    Dim mUsarFirmaSat As Boolean
    Dim mGuardarLog As Boolean
    Dim mLog As String
    Dim mCFDSDK As Boolean
    ''' <summary>
    ''' Endpoint URLs loaded by LeerUrl, one per service and mode; an attribute missing from
    ''' RutasPac.xml leaves whatever Sat.GetXmlAttribute returns for it.
    ''' </summary>
    Dim mRutaWebServiceProd As String
    Dim mRutaWebServicePruebas As String
    Dim mRutaWSPruebasCartaporte As String
    Dim mRutaRetTimbrarPruebas As String
    Dim mRutaRetTimbrarProd As String
    Dim TiempoEspera As Integer
    Dim mMotivoCancelacion As String
    Dim mUuidSustitucion As String
    ''' <summary>
    ''' Shared logging instance; every Catch block writes the exception message here before storing
    ''' it in mDescripcionError.
    ''' </summary>
    Private _log As LogManager = LogManager.Instance
    ''' <summary>
    ''' Main result: the stamped XML after stamping, or the acknowledgment XML and/or the
    ''' RespuestaPac block after cancellation.
    ''' </summary>
    Public Property Ack As String
        Get
            Return mack
        End Get
        Set(ByVal value As String)
            mack = value
        End Set
    End Property

    ''' <summary>
    ''' Set from the service response code on a rejected stamp, or from Err.Number when cancellation
    ''' throws; stamping exceptions leave it unchanged.
    ''' </summary>
    Public Property CodigoError As String
        Get
            Return mCodigoError
        End Get
        Set(ByVal value As String)
            mCodigoError = value
        End Set
    End Property


    ''' <summary>
    ''' Error text from the service, a missing-file message, or the exception message; callers can
    ''' check it to tell failure from success.
    ''' </summary>
    Public Property DescripcionError As String
        Get
            Return mDescripcionError
        End Get
        Set(ByVal value As String)
            mDescripcionError = value
        End Set
    End Property

    Public Property Text As String
        Get
            Return mtext
        End Get
        Set(ByVal value As String)
            mtext = value
        End Set
    End Property

    Public Property Log As String
        Get
            Return mLog
        End Get
        Set(ByVal value As String)
            mLog = value
        End Set
    End Property

    ''' <summary>
    ''' Parsing must happen first because LeerUrl and every action read the fields it fills; the
    ''' URLs are loaded last, after mode and paths are known.
    ''' </summary>
    Public Sub New(ByVal CadenaCFDI As String)
        Modulo.inicializaVariables(CadenaCFDI, mCFDSDK, mIDsesion, mAccion, mUser, mpwd, mRutaCer, mRutaKey, mPwdKey, mPwdPfx, mRfc, mFecha, mUuid, mRutaArchivo, mModoPruebas, mack, mCodigoError, mDescripcionError, mUuidArray, mToken, mCuenta, mRutaArchivoOut, mGuardaArchivo, mUsarFirmaSat, mGuardarLog, mRutaArchivoAddenda, mRutaXMLCFDI, mRfcReceptor, mTotal, TiempoEspera, mMotivoCancelacion, mUuidSustitucion)
        mLog = ""
        LeerUrl()
    End Sub
    ''' <summary>
    ''' Cancellation runs through cancelaCFDi in both modes, since that method chooses its own URL
    ''' from mModoPruebas. TIMBRAR and SOLOTIMBRAR lead to the same routine. Any other action does
    ''' nothing, so Ack and the error fields keep their initialized values.
    ''' </summary>
    Public Sub AsignarAccion()
        If mModoPruebas Then
            Select Case mAccion
                Case "CANCELAR"
                    cancelaCFDi()
                Case "TIMBRAR"
                    SoloTimbrar()
                Case "SOLOTIMBRAR"
                    SoloTimbrar()
            End Select
        Else
            Select Case mAccion
                Case "CANCELAR"
                    cancelaCFDi()

                Case "TIMBRAR"
                    SoloTimbrarProd()
                Case "SOLOTIMBRAR"
                    SoloTimbrarProd()
            End Select
        End If


    End Sub

    ''' <summary>
    ''' Stamping in test mode: reads the XML file as text, chooses the retention or the CFDI service
    ''' by looking for a root-element marker, saves the stamped result with its addenda, and puts it
    ''' in Ack.
    ''' </summary>
    Private Sub SoloTimbrar()
        Dim archivoXmlOriginal As String = Nothing
        Dim xmlFactura As String = Nothing
        Dim xmlTexto As String = Nothing

        Try
            archivoXmlOriginal = mRutaArchivo
            Dim xml = Sat.MakePipeStringFromXml(mRutaArchivo)

            ' If the file is missing, xmlTexto stays Nothing; InStr then returns 0, so the CFDI
            ' branch runs with no content.
            If My.Computer.FileSystem.FileExists(archivoXmlOriginal) Then
                xmlTexto = My.Computer.FileSystem.ReadAllText(archivoXmlOriginal)
            End If


            ' Both settings change the process-wide ServicePointManager, so they also affect any
            ' later HTTP call in the process. TLS 1.2 is forced before the proxy is created.
            System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12

            ' Operation folio is the file name plus the time of day, e.g. C:\x\F123.xml at
            ' 09:05:07 gives "F123 09/05/07"; it has no date, so repeats across days are possible.
            Dim folioOperacion As String = Path.GetFileNameWithoutExtension(mRutaArchivo) & " " &
     DateTime.Now.Hour.ToString("D2") & "/" &
     DateTime.Now.Minute.ToString("D2") & "/" &
     DateTime.Now.Second.ToString("D2")

            System.Net.ServicePointManager.Expect100Continue = False

            'Validamos si el XML que llega tiene elementos de retenciones
            Dim RetencionesUbicacion As Long
            Dim CartaPorteUbicacion As Long
            ' InStr gives the 1-based position of the tag or 0 when it is absent, so any value
            ' above 0 means the document contains that complement.
            RetencionesUbicacion = InStr(xmlTexto, "retenciones:Retenciones")
            CartaPorteUbicacion = InStr(xmlTexto, "cartaporte:CartaPorte")

            If RetencionesUbicacion > 0 Then
                Dim clienteRetencion As WSRetencion = New WSRetencion(mRutaRetTimbrarPruebas)
                Dim oRespuestaRetenciones As RespuestaRetencion = New RespuestaRetencion
                If mModoPruebas Then
                    oRespuestaRetenciones = clienteRetencion.TimbrarRetencionTest(mUser, mpwd, xmlTexto, folioOperacion)
                Else
                    'Si llega un XML de retenciones lo mandamos al método de producción nuevo firmado con cdfi
                    oRespuestaRetenciones = clienteRetencion.TimbrarRetencion(mUser, mpwd, xmlTexto, folioOperacion)
                End If

                ' Retention success needs both no response code and a non-empty result XML;
                ' otherwise the code and message are copied out and the method returns before
                ' anything is saved.
                If oRespuestaRetenciones.CodigoRespuesta = Nothing And oRespuestaRetenciones.XMLResultado <> Nothing Then
                    xmlFactura = oRespuestaRetenciones.XMLResultado
                Else
                    mCodigoError = oRespuestaRetenciones.CodigoRespuesta
                    mDescripcionError = oRespuestaRetenciones.MensajeError
                    Exit Sub
                End If

            Else
                'si llega un XML de cartaporte lo mandamos al método de pruebas viejo y firmado con cdfi
                If CartaPorteUbicacion > 0 Then
                    mRutaRetTimbrarPruebas = mRutaWSPruebasCartaporte
                End If
                Dim clienteCFDI As WSCFDI33 = New WSCFDI33(mRutaWebServicePruebas)
                Dim respuestaCFDI As RespuestaTFD33 = New RespuestaTFD33
                respuestaCFDI = clienteCFDI.TimbrarCFDI(mUser, mpwd, xmlTexto, folioOperacion)
                ' A CFDI stamp counts as accepted only with response code 0; any other code is
                ' copied into CodigoError together with the service message.
                If respuestaCFDI.CodigoRespuesta = 0 Then
                    xmlFactura = respuestaCFDI.XMLResultado
                Else
                    mCodigoError = respuestaCFDI.CodigoRespuesta
                    mDescripcionError = respuestaCFDI.MensajeError
                    Exit Sub
                End If

            End If
            ' The original file path, the addenda path and the stamped XML are passed on together,
            ' and mDescripcionError goes along with them.
            Modulo.GuardarCFDIConAddenda(archivoXmlOriginal, mRutaArchivoAddenda, xmlFactura, mDescripcionError)
            Finalize()

            If (Me.mCFDSDK) Then
                Me.mack = xmlFactura
            Else
                Me.mack = xmlFactura
            End If

        Catch ex As Exception
            _log.Write("FEL.SoloTimbrar: " & ex.Message, Contract.Constants.LogMessageType.Exception)
            mDescripcionError = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Production version of the stamping flow, with the same retention detection, folio format and
    ''' result handling, but CFDI documents go through the WSCFDI33Prod proxy at the production URL.
    ''' </summary>
    Private Sub SoloTimbrarProd()
        Dim archivoXmlOriginal As String = Nothing
        Dim xmlFactura As String = Nothing
        Dim xmlTexto As String = Nothing
        Dim folioOperacion As String
        Try
            archivoXmlOriginal = mRutaArchivo
            Dim xml = Sat.MakePipeStringFromXml(mRutaArchivo)
            If My.Computer.FileSystem.FileExists(archivoXmlOriginal) Then
                xmlTexto = My.Computer.FileSystem.ReadAllText(archivoXmlOriginal)
            End If

            System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12

            folioOperacion = Path.GetFileNameWithoutExtension(mRutaArchivo) & " " &
     DateTime.Now.Hour.ToString("D2") & "/" &
     DateTime.Now.Minute.ToString("D2") & "/" &
     DateTime.Now.Second.ToString("D2")

            Dim RetencionesUbicacion As Long
            RetencionesUbicacion = InStr(xmlTexto, "retenciones:Retenciones")
            ' Only the retention marker is checked here; every other document, with or without a
            ' Carta Porte complement, goes to the production CFDI endpoint.
            If RetencionesUbicacion > 0 Then
                Dim clienteRetencion As WSRetencion = New WSRetencion(mRutaRetTimbrarProd)
                Dim oRespuestaRetenciones As RespuestaRetencion = New RespuestaRetencion
                If mModoPruebas Then
                    oRespuestaRetenciones = clienteRetencion.TimbrarRetencionTest(mUser, mpwd, xmlTexto, folioOperacion)
                Else
                    'Si llega un XML de retenciones lo mandamos al método de producción nuevo firmado con cdfi
                    oRespuestaRetenciones = clienteRetencion.TimbrarRetencion(mUser, mpwd, xmlTexto, folioOperacion)
                End If

                If oRespuestaRetenciones.CodigoRespuesta = Nothing And oRespuestaRetenciones.XMLResultado <> Nothing Then
                    xmlFactura = oRespuestaRetenciones.XMLResultado
                Else
                    mCodigoError = oRespuestaRetenciones.CodigoRespuesta
                    mDescripcionError = oRespuestaRetenciones.MensajeError
                    Exit Sub
                End If

            Else

                Dim clienteCFDI As WSCFDI33Prod.soapHttpEndpointHttps = New WSCFDI33Prod.soapHttpEndpointHttps(mRutaWebServiceProd)
                Dim respuesta As WSCFDI33Prod.RespuestaTFD33 = New WSCFDI33Prod.RespuestaTFD33
                respuesta = clienteCFDI.TimbrarCFDI(mUser, mpwd, xmlTexto, folioOperacion)
                If respuesta.CodigoRespuesta = 0 Then
                    xmlFactura = respuesta.XMLResultado
                Else
                    mCodigoError = respuesta.CodigoRespuesta
                    mDescripcionError = respuesta.MensajeError
                    Exit Sub
                End If

            End If
            Modulo.GuardarCFDIConAddenda(archivoXmlOriginal, mRutaArchivoAddenda, xmlFactura, mDescripcionError)
            Finalize()

            If (Me.mCFDSDK) Then
                Me.mack = xmlFactura
            Else
                Me.mack = xmlFactura
            End If
        Catch ex As Exception
            _log.Write("FEL.SoloTimbrarProd: " + ex.Message, Contract.Constants.LogMessageType.Exception)
            mDescripcionError = ex.Message
        End Try

    End Sub

    ''' <summary>
    ''' Cancels the single UUID in mUuid through the production proxy, sending the PEM-encoded
    ''' PKCS#12 body built from the certificate and key files plus the key password.
    ''' </summary>
    Public Sub cancelaCFDiProd()

        Dim archivo As String
        Dim resultadoPlano As Integer
        Dim certificado As String

        Try

            Dim mensajedetalle As String = ""
            ' The PEM file is written next to the key file, named after it with the suffix
            ' "_pfx.pem".
            archivo = Path.GetDirectoryName(mRutaKey) & "\\" & Path.GetFileNameWithoutExtension(mRutaKey) & "_pfx.pem"
            resultadoPlano = Pfx.MakeFile(archivo, mRutaCer, mRutaKey, mPwdKey, "", Pfx.Options.FormatPem)


            ' The MakeFile return value is stored, but the method goes on only if the PEM file
            ' exists after the call.
            If System.IO.File.Exists(archivo) Then
                certificado = My.Computer.FileSystem.ReadAllText(archivo)
                ' Removing the BEGIN/END armor lines leaves only the base64 body, which the
                ' service takes as the certificate argument.
                certificado = certificado.Replace("-----BEGIN PKCS12-----", "")
                certificado = certificado.Replace("-----END PKCS12-----", "")

                Dim clienteCFDI As WSCFDI33Prod.soapHttpEndpointHttps = New WSCFDI33Prod.soapHttpEndpointHttps(mRutaWebServiceProd)
                Dim resultadoCancelacion As WSCFDI33Prod.RespuestaCancelacion = New WSCFDI33Prod.RespuestaCancelacion
                Dim ListaDeResultados As List(Of WSCFDI33Prod.DetalleCancelacion) = New List(Of WSCFDI33Prod.DetalleCancelacion)
                Dim listUUIDs As List(Of String) = New List(Of String)
                listUUIDs.Add(mUuid)

                resultadoCancelacion = clienteCFDI.CancelarCFDI(mUser, mpwd, mRfc, listUUIDs.ToArray, certificado, mPwdKey)

                ' Each detail adds three pipe-terminated fields, code|message|UUID|. On success, if
                ' DetallesCancelacion is Nothing, ToList throws and the Catch below reports it.
                If resultadoCancelacion.OperacionExitosa = True Then
                    ListaDeResultados = resultadoCancelacion.DetallesCancelacion.ToList
                    For Each res As WSCFDI33Prod.DetalleCancelacion In ListaDeResultados
                        mensajedetalle &= Trim(res.CodigoResultado) & "|"
                        mensajedetalle &= Trim(res.MensajeResultado) & "|"
                        mensajedetalle &= Trim(res.UUID) & "|" 'FOLIO DE CANCELACIÓN
                    Next

                    mack = resultadoCancelacion.XMLAcuse
                    Modulo.ConstruirArchivoTexto(Me.mRutaArchivo, mack, mDescripcionError)
                Else
                    ' Failure text is MensajeError|MensajeErrorDetallado| followed by
                    ' code|message|UUID| for each detail the service returned.
                    mensajedetalle = resultadoCancelacion.MensajeError & "|"
                    mensajedetalle &= resultadoCancelacion.MensajeErrorDetallado & "|"
                    If resultadoCancelacion.DetallesCancelacion IsNot Nothing Then
                        ListaDeResultados = resultadoCancelacion.DetallesCancelacion.ToList
                        For Each res As WSCFDI33Prod.DetalleCancelacion In ListaDeResultados
                            mensajedetalle &= Trim(res.CodigoResultado) & "|"
                            mensajedetalle &= Trim(res.MensajeResultado) & "|"
                            mensajedetalle &= Trim(res.UUID) & "|" 'FOLIO DE CANCELACIÓN
                        Next
                    End If
                    mDescripcionError = mensajedetalle
                End If
            Else
                mDescripcionError = "No se puede leer el archivo pfx, verifique ruta y permisos " & archivo
            End If


        Catch ex As Exception
            _log.Write("FEL.cancelaCFDiProd: " + ex.Message, Contract.Constants.LogMessageType.Exception)
            ' Inside a Catch block VB fills the Err object from the exception, so this stores its
            ' error number as the code.
            mCodigoError = Err.Number
            mDescripcionError = ex.Message
        End Try
    End Sub


    ''' <summary>
    ''' Cancellation for both modes: builds the PEM certificate, fills receptor RFC and total from
    ''' the fields or else from the CFDI XML, sends one cancellation detail with the reason and
    ''' substitute UUID, then asks for the acknowledgment when a result message comes back.
    ''' </summary>
    Public Sub cancelaCFDi()
        Dim Archivo As String
        Dim resultadoPlano As Integer
        Dim certificado As String
        Dim rfcReceptor As String
        Dim total As String
        Dim datosTimbrado As String
        Dim myXMLparaCancelar As String
        Dim rutaLog As String
        Try

            Dim mensajedetalle As String = ""
            System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12

            ' The es-ES culture with '.' as both decimal separators is set on the current thread
            ' so conversions of the total use a dot; the change stays on the thread after this
            ' method returns.
            Dim objCultureInfo As New Globalization.CultureInfo("es-ES")
            objCultureInfo.NumberFormat.CurrencyDecimalSeparator = "."
            objCultureInfo.NumberFormat.NumberDecimalSeparator = "."
            System.Threading.Thread.CurrentThread.CurrentCulture = objCultureInfo

            ' Example: key C:\sat\emisor.key gives C:\sat\emisor_pfx.pem, which MakeFile creates
            ' from the .cer and .key files.
            Archivo = Path.GetDirectoryName(mRutaKey) & "\" & Path.GetFileNameWithoutExtension(mRutaKey) & "_pfx.pem"
            resultadoPlano = Pfx.MakeFile(Archivo, mRutaCer, mRutaKey, mPwdKey, "", Pfx.Options.FormatPem)


            If System.IO.File.Exists(Archivo) Then
                certificado = My.Computer.FileSystem.ReadAllText(Archivo)
                certificado = certificado.Replace("-----BEGIN PKCS12-----", "")
                certificado = certificado.Replace("-----END PKCS12-----", "")

                ' In VB a Nothing string compares equal to "", so a field that was never set also
                ' triggers the lookup in the CFDI XML.
                If mRfcReceptor = "" Then
                    ' Reads the Rfc attribute of cfdi:Receptor from the CFDI file; likewise Total
                    ' is read from cfdi:Comprobante below.
                    rfcReceptor = Sat.GetXmlAttribute(mRutaXMLCFDI, "Rfc", "cfdi:Receptor")
                Else
                    rfcReceptor = mRfcReceptor
                End If

                If mTotal = "" Then
                    total = Sat.GetXmlAttribute(mRutaXMLCFDI, "Total", "cfdi:Comprobante")
                Else
                    total = mTotal
                End If

                ' When logging is on, the total, the CFDI text and the sent data are each written
                ' to a separate text file in the application's startup folder.
                If mGuardarLog Then
                    rutaLog = System.Windows.Forms.Application.StartupPath & "\log_FELCDFITotal.txt"
                    Modulo.ConstruirArchivoTexto(rutaLog, total, "")
                End If

                ' A missing CFDI file only sets the description here; execution goes on to the
                ' service call, and its outcome can replace this message.
                If My.Computer.FileSystem.FileExists(mRutaXMLCFDI) Then
                    myXMLparaCancelar = My.Computer.FileSystem.ReadAllText(mRutaXMLCFDI)
                    If mGuardarLog Then
                        rutaLog = System.Windows.Forms.Application.StartupPath & "\log_CFDIaCancelar.txt"
                        Modulo.ConstruirArchivoTexto(rutaLog, myXMLparaCancelar, "")
                    End If
                Else
                    mDescripcionError = "No se encontró el archivo " & mRutaXMLCFDI
                End If

                ' The proxy starts with its built-in URL, which is then replaced with the test or
                ' production address from RutasPac.xml.
                Dim clienteCFDI As wsCFDIFEL33.soapHttpEndpoint = New wsCFDIFEL33.soapHttpEndpoint
                Dim detalleEntrada As wsCFDIFEL33.DetalleCFDICancelacion = New wsCFDIFEL33.DetalleCFDICancelacion
                If mModoPruebas Then
                    clienteCFDI.Url = mRutaWebServicePruebas
                Else
                    clienteCFDI.Url = mRutaWebServiceProd
                End If
                ' One-element array (upper bound 0): the service takes a list, but only mUuid is
                ' cancelled.
                Dim ListaCancelacion(0) As wsCFDIFEL33.DetalleCFDICancelacion
                detalleEntrada.Total = total
                detalleEntrada.UUID = mUuid
                detalleEntrada.RFCReceptor = rfcReceptor
                ' Under XmlSerializer conventions an optional value element is sent only when its
                ' Specified flag is true; without it the total would be left out of the request.
                detalleEntrada.TotalSpecified = True
                detalleEntrada.Motivo = mMotivoCancelacion
                detalleEntrada.FolioSustitucion = mUuidSustitucion
                ListaCancelacion(0) = detalleEntrada
                datosTimbrado = "CFDI Total=" & Convert.ToString(ListaCancelacion(0).Total) & vbCrLf &
                                "CFDI RFC Receptor=" & ListaCancelacion(0).RFCReceptor & vbCrLf &
                                "CFDI UUID=" & ListaCancelacion(0).UUID & vbCrLf &
                                "CFDI RFC Emisor=" & mRfc & vbCrLf

                ' These request details go to the shared log every time, whatever mGuardarLog
                ' says.
                _log.Write("Datos: " & datosTimbrado, Contract.Constants.LogMessageType.Information)

                If mGuardarLog Then
                    rutaLog = System.Windows.Forms.Application.StartupPath & "\log_DatosEnviados.txt"
                    Modulo.ConstruirArchivoTexto(rutaLog, datosTimbrado, "")
                End If

                Dim ListaDeResultados As List(Of wsCFDIFEL33.DetalleCancelacion) = New List(Of wsCFDIFEL33.DetalleCancelacion)
                Dim listaUuid As List(Of String) = New List(Of String)
                Dim descripcionAcuse As wsCFDIFEL33.RespuestaTFD33
                Dim detalleError As String
                Dim xmlRespuestaAcuse As String
                _log.Write("Inicia cancelación: ", Contract.Constants.LogMessageType.Information)
                Dim resultadoCancelacion As wsCFDIFEL33.RespuestaCancelacion = clienteCFDI.CancelarCFDI(mUser, mpwd, mRfc, ListaCancelacion, certificado, mPwdKey)
                _log.Write("Respuesta: " & resultadoCancelacion.MensajeError, Contract.Constants.LogMessageType.Information)

                ' Only the first detail is examined; a non-empty MensajeResultado counts as a
                ' processed request, even if it reports a rejection.
                If Not resultadoCancelacion.DetallesCancelacion Is Nothing Then
                    If resultadoCancelacion.DetallesCancelacion(0).MensajeResultado <> "" Then
                        xmlRespuestaAcuse = ""

                        ' The acknowledgment is requested separately by UUID; its XML may be
                        ' Nothing, and its error fields are added to the summary below.
                        descripcionAcuse = clienteCFDI.ObtenerAcuseCancelacion(mUser, mpwd, mUuid)
                        xmlRespuestaAcuse = descripcionAcuse.XMLResultado
                        ListaDeResultados = resultadoCancelacion.DetallesCancelacion.ToList


                        ' Summary block built by string concatenation from the first detail and
                        ' both responses, e.g. <UUID>…</UUID><CodigoResultado>…</CodigoResultado>,
                        ' with the three error messages joined by spaces.
                        detalleError = "<RespuestaPac>" & vbCrLf &
                            "<UUID>" & ListaDeResultados(0).UUID & "</UUID>" & vbCrLf &
                            "<CodigoResultado>" & ListaDeResultados(0).CodigoResultado & "</CodigoResultado>" & vbCrLf &
                            "<EsCancelable>" & ListaDeResultados(0).EsCancelable & "</EsCancelable>" & vbCrLf &
                            "<MensajeResultado>" & ListaDeResultados(0).MensajeResultado & "</MensajeResultado>" & vbCrLf &
                            "<OperacionExitosa>" & Convert.ToString(resultadoCancelacion.OperacionExitosa) & "</OperacionExitosa>" & vbCrLf &
                            "<MensajeError>" & resultadoCancelacion.MensajeError + " " + (descripcionAcuse.MensajeError + " " + descripcionAcuse.MensajeErrorDetallado) + "</MensajeError>" & vbCrLf &
                            "</RespuestaPac>"

                        ' Without acknowledgment XML, Ack holds only the summary; otherwise Ack is
                        ' the XML, a line break and the summary, and the XML is also written to
                        ' mRutaArchivo.
                        If IsNothing(xmlRespuestaAcuse) Then
                            mack = detalleError
                        Else
                            mack = xmlRespuestaAcuse & vbCrLf & detalleError
                            Modulo.ConstruirArchivoTexto(Me.mRutaArchivo, xmlRespuestaAcuse, mDescripcionError)
                        End If
                    Else
                        ' Error text has the form "MensajeError. MensajeErrorDetallado", used both
                        ' when there are no details and when the first message is empty.
                        mDescripcionError = resultadoCancelacion.MensajeError + ". " + resultadoCancelacion.MensajeErrorDetallado
                    End If
                Else
                    mDescripcionError = resultadoCancelacion.MensajeError + ". " + resultadoCancelacion.MensajeErrorDetallado
                End If
            Else
                mDescripcionError = "No se puede leer el archivo pfx, verifique ruta y permisos " & Archivo
                _log.Write("Error: " & mDescripcionError, Contract.Constants.LogMessageType.Information)
            End If
        Catch ex As Exception
            _log.Write("FEL.cancelaCFDi: " + ex.Message, Contract.Constants.LogMessageType.Exception)
            mCodigoError = Err.Number
            mDescripcionError = ex.Message
        End Try
    End Sub





    ''' <summary>
    ''' Reads five URLs, as attributes of the FEL element in RutasPac.xml in the startup folder;
    ''' they decide which services stamping and cancellation call.
    ''' </summary>
    Public Sub LeerUrl()
        Dim archivoRutas As String
        archivoRutas = System.Windows.Forms.Application.StartupPath & "\RutasPac.xml"
        mRutaWebServiceProd = Sat.GetXmlAttribute(archivoRutas, "WebServiceProd", "FEL")
        mRutaWebServicePruebas = Sat.GetXmlAttribute(archivoRutas, "WebServicePruebas", "FEL")
        mRutaWSPruebasCartaporte = Sat.GetXmlAttribute(archivoRutas, "WSPruebasCartaPorte", "FEL")
        mRutaRetTimbrarPruebas = Sat.GetXmlAttribute(archivoRutas, "WSRetencionPruebas", "FEL")
        mRutaRetTimbrarProd = Sat.GetXmlAttribute(archivoRutas, "WSRetencionProd", "FEL")
    End Sub


End Class
