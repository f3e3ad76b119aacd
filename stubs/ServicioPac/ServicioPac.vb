' Stand-in for the provider's stamping web service, which cannot be reached from here. It answers
' on http://localhost:<puerto>/ the SOAP 1.1 operations that VelneNix calls, chosen by SOAPAction:
' IWSCFDI33/TimbrarCFDI, IWSCFDI33/CancelarCFDI, IWSCFDI33/ObtenerAcuseCancelacion,
' IWSRetencion/TimbrarRetencion and IWSRetencion/TimbrarRetencionTest. Stamps and cancellations
' live in memory while it runs. Start it with:
'     mono ServicioPac.exe <puerto> <usuario>:<password> [<usuario>:<password> ...]
' It prints one line per request: path, operation, usuario and the result code.
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Security.Cryptography
Imports System.Text
Imports System.Xml
Imports System.Xml.Linq
Imports Org.BouncyCastle.Pkcs

Module ServicioPac

    Private ReadOnly Soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    Private ReadOnly Tempuri As XNamespace = "http://tempuri.org/"
    Private ReadOnly NegociosV33 As XNamespace = "http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios"
    Private ReadOnly NegociosRetencion As XNamespace = "http://schemas.datacontract.org/2004/07/TES.TFD.Negocios"
    Private Const NamespaceTfd As String = "http://www.sat.gob.mx/TimbreFiscalDigital"
    Private Const RfcProvCertif As String = "AAA010101AAA"
    Private Const NoCertificadoSAT As String = "00001000000000000001"

    Private ReadOnly Cuentas As New Dictionary(Of String, String)
    Private ReadOnly Timbrados As New Dictionary(Of String, Timbrado)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly LlaveSAT As New RSACryptoServiceProvider(2048)

    ''' <summary>What is remembered of each stamped document; Acuse stays Nothing until it is cancelled.</summary>
    Private Class Timbrado
        Public RfcEmisor As String
        Public RfcReceptor As String
        Public Total As String
        Public Acuse As String
    End Class

    Sub Main(ByVal args As String())
        For Each cuenta As String In args.Skip(1)
            Dim separador As Integer = cuenta.IndexOf(":"c)
            Cuentas(cuenta.Substring(0, separador)) = cuenta.Substring(separador + 1)
        Next
        Dim escucha As New HttpListener
        escucha.Prefixes.Add("http://localhost:" & args(0) & "/")
        escucha.Start()
        Console.WriteLine("ServicioPac escuchando en http://localhost:" & args(0) & "/")
        Do
            Atender(escucha.GetContext())
        Loop
    End Sub

    Private Sub Atender(ByVal contexto As HttpListenerContext)
        Dim operacion As String = If(contexto.Request.Headers("SOAPAction"), "").Trim(""""c)
        operacion = operacion.Substring(operacion.LastIndexOf("/"c) + 1)
        Dim usuario As String = ""
        Dim codigo As String = ""
        Dim sobre As XElement
        Try
            Dim cuerpo As XElement = XDocument.Load(contexto.Request.InputStream).Root.Element(Soap + "Body").Elements().First()
            usuario = Parametro(cuerpo, "usuario")
            Dim ns As XNamespace = If(operacion.StartsWith("TimbrarRetencion"), NegociosRetencion, NegociosV33)
            Dim password As String = Nothing
            Dim campos As XElement()
            If Not (Cuentas.TryGetValue(usuario, password) AndAlso password = Parametro(cuerpo, "password")) Then
                campos = Falla(ns, "101", "Usuario o contraseña inválidos", operacion <> "CancelarCFDI", codigo)
            Else
                Select Case operacion
                    Case "TimbrarCFDI"
                        campos = Timbrar(cuerpo, "cfdi:Comprobante", ns, codigo)
                    Case "TimbrarRetencion", "TimbrarRetencionTest"
                        campos = Timbrar(cuerpo, "retenciones:Retenciones", ns, codigo)
                    Case "CancelarCFDI"
                        campos = Cancelar(cuerpo, codigo)
                    Case "ObtenerAcuseCancelacion"
                        campos = ObtenerAcuse(Parametro(cuerpo, "uUID"), codigo)
                    Case Else
                        Throw New NotSupportedException("Operación no soportada: " & operacion)
                End Select
            End If
            sobre = New XElement(Soap + "Envelope", New XElement(Soap + "Body",
                        New XElement(Tempuri + (operacion & "Response"), New XElement(Tempuri + (operacion & "Result"), campos))))
        Catch ex As Exception
            codigo = "500"
            contexto.Response.StatusCode = 500
            sobre = New XElement(Soap + "Envelope", New XElement(Soap + "Body", New XElement(Soap + "Fault",
                        New XElement("faultcode", "s:Client"), New XElement("faultstring", ex.Message))))
        End Try
        Console.WriteLine(contexto.Request.Url.AbsolutePath & " " & operacion & " " & usuario & " " & codigo)
        Dim bytes As Byte() = New UTF8Encoding(False).GetBytes(sobre.ToString(SaveOptions.DisableFormatting))
        contexto.Response.ContentType = "text/xml; charset=utf-8"
        contexto.Response.ContentLength64 = bytes.Length
        contexto.Response.OutputStream.Write(bytes, 0, bytes.Length)
        contexto.Response.Close()
    End Sub

    ''' <summary>The text of the request's child element named nombre; Nothing when it is absent.</summary>
    Private Function Parametro(ByVal padre As XElement, ByVal nombre As String) As String
        Return padre.Elements().Where(Function(e) e.Name.LocalName = nombre).Select(Function(e) e.Value).FirstOrDefault()
    End Function

    ''' <summary>A refusal: CodigoRespuesta (where the reply has one), MensajeError and OperacionExitosa false.</summary>
    Private Function Falla(ByVal ns As XNamespace, ByVal codigoFalla As String, ByVal mensaje As String, ByVal conCodigo As Boolean, ByRef codigo As String) As XElement()
        codigo = codigoFalla
        Dim campos As New List(Of XElement)
        If conCodigo Then campos.Add(New XElement(ns + "CodigoRespuesta", codigoFalla))
        campos.Add(New XElement(ns + "MensajeError", mensaje))
        campos.Add(New XElement(ns + "OperacionExitosa", "false"))
        Return campos.ToArray()
    End Function

    ''' <summary>
    ''' Adds a TimbreFiscalDigital inside the document's Complemento and remembers the stamp.
    ''' CFDI replies carry CodigoRespuesta 0 on success; retention replies carry none.
    ''' </summary>
    Private Function Timbrar(ByVal cuerpo As XElement, ByVal raizEsperada As String, ByVal ns As XNamespace, ByRef codigo As String) As XElement()
        Dim esCFDI As Boolean = ns = NegociosV33
        Dim documento As New XmlDocument With {.PreserveWhitespace = True}
        Try
            documento.LoadXml(If(Parametro(cuerpo, "cadenaXML"), ""))
        Catch ex As XmlException
            Return Falla(ns, "102", "El documento está vacío o mal formado: " & ex.Message, True, codigo)
        End Try
        Dim raiz As XmlElement = documento.DocumentElement
        ' In this stub, only the root name and an existing TimbreFiscalDigital are checked. The
        ' document's own Sello, certificate and schema are not validated, unlike a real provider,
        ' which validates the CFDI before it stamps it.
        If raiz.Name <> raizEsperada Then Return Falla(ns, "103", "El elemento raíz debe ser " & raizEsperada, True, codigo)
        If documento.GetElementsByTagName("TimbreFiscalDigital", NamespaceTfd).Count > 0 Then
            Return Falla(ns, "104", "El documento ya está timbrado", True, codigo)
        End If

        Dim uuid As String = Guid.NewGuid().ToString().ToUpperInvariant()
        Dim fecha As String = DateTime.Now.ToString("yyyy-MM-ddTHH:mm:ss", CultureInfo.InvariantCulture)
        Dim selloCFD As String = raiz.GetAttribute("Sello")
        Dim cadenaTfd As String = "||1.1|" & uuid & "|" & fecha & "|" & RfcProvCertif & "|" & selloCFD & "|" & NoCertificadoSAT & "||"
        ' In this stub, the TFD chain is signed with an RSA key made at each start and kept only
        ' in memory, so SelloSAT verifies against no certificate. A real stamp's SAT seal matches
        ' the certificate numbered in NoCertificadoSAT.
        Dim selloSAT As String = Convert.ToBase64String(LlaveSAT.SignData(Encoding.UTF8.GetBytes(cadenaTfd), HashAlgorithmName.SHA256, RSASignaturePadding.Pkcs1))

        Dim complemento As XmlElement = raiz.ChildNodes.OfType(Of XmlElement)().FirstOrDefault(Function(e) e.LocalName = "Complemento" AndAlso e.NamespaceURI = raiz.NamespaceURI)
        If complemento Is Nothing Then
            complemento = CType(raiz.AppendChild(documento.CreateElement(raiz.Prefix, "Complemento", raiz.NamespaceURI)), XmlElement)
        End If
        Dim timbre As XmlElement = documento.CreateElement("tfd", "TimbreFiscalDigital", NamespaceTfd)
        timbre.SetAttribute("Version", "1.1")
        timbre.SetAttribute("UUID", uuid)
        timbre.SetAttribute("FechaTimbrado", fecha)
        timbre.SetAttribute("RfcProvCertif", RfcProvCertif)
        timbre.SetAttribute("SelloCFD", selloCFD)
        timbre.SetAttribute("NoCertificadoSAT", NoCertificadoSAT)
        timbre.SetAttribute("SelloSAT", selloSAT)
        complemento.AppendChild(timbre)

        Dim atributo = Function(elemento As String, nombre As String) raiz.ChildNodes.OfType(Of XmlElement)().Where(Function(e) e.LocalName = elemento).Select(Function(e) e.GetAttribute(nombre)).FirstOrDefault()
        Timbrados(uuid) = New Timbrado With {.RfcEmisor = atributo("Emisor", "Rfc"), .RfcReceptor = atributo("Receptor", "Rfc"), .Total = raiz.GetAttribute("Total")}

        codigo = If(esCFDI, "0", "")
        Dim campos As New List(Of XElement)
        If esCFDI Then campos.Add(New XElement(ns + "CodigoRespuesta", codigo))
        campos.Add(New XElement(ns + "OperacionExitosa", "true"))
        campos.Add(New XElement(ns + "Timbre",
                                New XElement(ns + "FechaTimbrado", fecha),
                                New XElement(ns + "NumeroCertificadoSAT", NoCertificadoSAT),
                                New XElement(ns + "SelloCFD", selloCFD),
                                New XElement(ns + "SelloSAT", selloSAT),
                                New XElement(ns + "UUID", uuid)))
        campos.Add(New XElement(ns + "XMLResultado", documento.OuterXml))
        Return campos.ToArray()
    End Function

    ''' <summary>
    ''' Opens the PKCS#12 key, then accepts or refuses each UUID of listaCFDI, given either as
    ''' plain strings or as DetalleCFDICancelacion items with RFCReceptor and Total.
    ''' </summary>
    Private Function Cancelar(ByVal cuerpo As XElement, ByRef codigo As String) As XElement()
        ' In this stub, the PKCS#12 is only opened to check that it holds a private key. Nothing
        ' is signed with it and nothing is sent to the SAT, unlike a real cancellation, which goes
        ' to the SAT signed with the issuer's key.
        Try
            Dim almacen As Pkcs12Store = New Pkcs12StoreBuilder().Build()
            almacen.Load(New MemoryStream(Convert.FromBase64String(If(Parametro(cuerpo, "clavePrivada_Base64"), ""))), If(Parametro(cuerpo, "passwordClavePrivada"), "").ToCharArray())
            If Not almacen.Aliases.Any(Function(nombre) almacen.IsKeyEntry(nombre)) Then Throw New IOException("no contiene una clave privada")
        Catch ex As Exception
            Return Falla(NegociosV33, "301", "No se pudo abrir la clave privada: " & ex.Message, False, codigo)
        End Try

        Dim rfcEmisor As String = Parametro(cuerpo, "rFCEmisor")
        Dim fecha As String = DateTime.Now.ToString("yyyy-MM-ddTHH:mm:ss", CultureInfo.InvariantCulture)
        Dim lista As XElement = cuerpo.Elements().FirstOrDefault(Function(e) e.Name.LocalName = "listaCFDI")
        Dim detalles As New List(Of XElement)
        Dim folios As New List(Of XElement)
        Dim aceptados As New List(Of Timbrado)
        Dim codigos As New List(Of String)
        For Each item As XElement In If(lista?.Elements(), Enumerable.Empty(Of XElement)())
            Dim uuid As String = If(item.HasElements, Parametro(item, "UUID"), item.Value)
            Dim receptor As String = If(item.HasElements, Parametro(item, "RFCReceptor"), Nothing)
            Dim total As String = If(item.HasElements, Parametro(item, "Total"), Nothing)
            Dim timbrado As Timbrado = Nothing
            Dim codigoUuid As String
            Dim mensaje As String
            If Not Timbrados.TryGetValue(If(uuid, ""), timbrado) Then
                codigoUuid = "205" : mensaje = "UUID no encontrado"
            ElseIf timbrado.RfcEmisor <> rfcEmisor Then
                codigoUuid = "203" : mensaje = "El UUID no corresponde al emisor"
            ElseIf receptor IsNot Nothing AndAlso receptor <> timbrado.RfcReceptor Then
                codigoUuid = "206" : mensaje = "El RFC del receptor no coincide con el del comprobante"
            ElseIf total IsNot Nothing AndAlso Not MismoImporte(total, timbrado.Total) Then
                codigoUuid = "207" : mensaje = "El total no coincide con el del comprobante"
            ElseIf timbrado.Acuse IsNot Nothing Then
                codigoUuid = "202" : mensaje = "El UUID ya estaba cancelado"
            Else
                codigoUuid = "201" : mensaje = "UUID cancelado"
                aceptados.Add(timbrado)
            End If
            codigos.Add(codigoUuid)
            detalles.Add(New XElement(NegociosV33 + "DetalleCancelacion",
                                      New XElement(NegociosV33 + "CodigoResultado", codigoUuid),
                                      New XElement(NegociosV33 + "EsCancelable", If(codigoUuid = "201", "Cancelable sin aceptación", "No cancelable")),
                                      New XElement(NegociosV33 + "MensajeResultado", mensaje),
                                      New XElement(NegociosV33 + "UUID", uuid)))
            folios.Add(New XElement("Folios", New XElement("UUID", uuid), New XElement("EstatusUUID", codigoUuid)))
        Next
        codigo = String.Join(",", codigos)

        Dim campos As New List(Of XElement) From {New XElement(NegociosV33 + "DetallesCancelacion", detalles)}
        If aceptados.Count = 0 Then
            campos.Add(New XElement(NegociosV33 + "MensajeError", "Ningún UUID fue cancelado"))
            campos.Add(New XElement(NegociosV33 + "OperacionExitosa", "false"))
        Else
            Dim acuse As String = New XElement("Acuse", New XAttribute("Fecha", fecha), New XAttribute("RfcEmisor", rfcEmisor), folios).ToString()
            For Each timbrado As Timbrado In aceptados
                timbrado.Acuse = acuse
            Next
            campos.Add(New XElement(NegociosV33 + "OperacionExitosa", "true"))
            campos.Add(New XElement(NegociosV33 + "XMLAcuse", acuse))
        End If
        Return campos.ToArray()
    End Function

    Private Function MismoImporte(ByVal enviado As String, ByVal timbrado As String) As Boolean
        Dim a, b As Decimal
        Return Decimal.TryParse(enviado, NumberStyles.Number, CultureInfo.InvariantCulture, a) AndAlso
               Decimal.TryParse(timbrado, NumberStyles.Number, CultureInfo.InvariantCulture, b) AndAlso a = b
    End Function

    ''' <summary>The acknowledgement of a cancelled UUID in XMLResultado; a refusal otherwise.</summary>
    Private Function ObtenerAcuse(ByVal uuid As String, ByRef codigo As String) As XElement()
        Dim timbrado As Timbrado = Nothing
        If Not Timbrados.TryGetValue(If(uuid, ""), timbrado) OrElse timbrado.Acuse Is Nothing Then
            Return Falla(NegociosV33, "208", "No hay acuse de cancelación para el UUID " & uuid, True, codigo)
        End If
        codigo = "0"
        Return {New XElement(NegociosV33 + "CodigoRespuesta", codigo),
                New XElement(NegociosV33 + "OperacionExitosa", "true"),
                New XElement(NegociosV33 + "XMLResultado", timbrado.Acuse)}
    End Function
End Module
