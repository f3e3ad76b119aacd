Imports System.IO
Imports System.Text
Imports System.Xml

Namespace Global.Modulo

    ''' <summary>
    ''' Helpers FEL uses: reading the settings string, saving the stamped CFDI with its addenda and
    ''' writing text files.
    ''' </summary>
    Public Class Modulo

        ''' <summary>
        ''' Fills FEL's variables from CadenaCFDI, "Nombre=valor" pairs separated by "|". Names are
        ''' the variables' names without the leading m, in any case. Booleans take 1/0 or
        ''' True/False, UuidArray is comma-separated and TiempoEspera is a whole number. A name left
        ''' out leaves "", False or 0; ack, codigoError and descripcionError start empty.
        ''' </summary>
        Public Sub inicializaVariables(ByVal CadenaCFDI As String, ByRef CFDSDK As Boolean, ByRef IDsesion As String, ByRef Accion As String,
                                       ByRef User As String, ByRef pwd As String, ByRef RutaCer As String, ByRef RutaKey As String,
                                       ByRef PwdKey As String, ByRef PwdPfx As String, ByRef Rfc As String, ByRef Fecha As String,
                                       ByRef Uuid As String, ByRef RutaArchivo As String, ByRef ModoPruebas As Boolean, ByRef ack As String,
                                       ByRef CodigoError As String, ByRef DescripcionError As String, ByRef UuidArray() As String,
                                       ByRef Token As String, ByRef Cuenta As String, ByRef RutaArchivoOut As String,
                                       ByRef GuardaArchivo As Boolean, ByRef UsarFirmaSat As Boolean, ByRef GuardarLog As Boolean,
                                       ByRef RutaArchivoAddenda As String, ByRef RutaXMLCFDI As String, ByRef RfcReceptor As String,
                                       ByRef Total As String, ByRef TiempoEspera As Integer, ByRef MotivoCancelacion As String,
                                       ByRef UuidSustitucion As String)
            Dim valores As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each par As String In If(CadenaCFDI, "").Split("|"c)
                Dim igual As Integer = par.IndexOf("="c)
                If igual > 0 Then
                    valores(par.Substring(0, igual).Trim()) = par.Substring(igual + 1)
                End If
            Next

            Dim texto = Function(nombre As String) If(valores.ContainsKey(nombre), valores(nombre), "")
            Dim logico = Function(nombre As String) texto(nombre).Trim() = "1" OrElse String.Equals(texto(nombre).Trim(), "True", StringComparison.OrdinalIgnoreCase)

            CFDSDK = logico("CFDSDK")
            IDsesion = texto("IDsesion")
            Accion = texto("Accion")
            User = texto("User")
            pwd = texto("pwd")
            RutaCer = texto("RutaCer")
            RutaKey = texto("RutaKey")
            PwdKey = texto("PwdKey")
            PwdPfx = texto("PwdPfx")
            Rfc = texto("Rfc")
            Fecha = texto("Fecha")
            Uuid = texto("Uuid")
            RutaArchivo = texto("RutaArchivo")
            ModoPruebas = logico("ModoPruebas")
            ack = ""
            CodigoError = ""
            DescripcionError = ""
            UuidArray = If(texto("UuidArray") = "", New String() {}, texto("UuidArray").Split(","c))
            Token = texto("Token")
            Cuenta = texto("Cuenta")
            RutaArchivoOut = texto("RutaArchivoOut")
            GuardaArchivo = logico("GuardaArchivo")
            UsarFirmaSat = logico("UsarFirmaSat")
            GuardarLog = logico("GuardarLog")
            RutaArchivoAddenda = texto("RutaArchivoAddenda")
            RutaXMLCFDI = texto("RutaXMLCFDI")
            RfcReceptor = texto("RfcReceptor")
            Total = texto("Total")
            TiempoEspera = 0
            Integer.TryParse(texto("TiempoEspera"), TiempoEspera)
            MotivoCancelacion = texto("MotivoCancelacion")
            UuidSustitucion = texto("UuidSustitucion")
        End Sub

        ''' <summary>
        ''' Writes the stamped XML over rutaXml. When rutaAddenda names an existing file, its XML
        ''' goes in as the cfdi:Addenda element at the end of the Comprobante. A failure leaves its
        ''' message in descripcionError.
        ''' </summary>
        Public Sub GuardarCFDIConAddenda(ByVal rutaXml As String, ByVal rutaAddenda As String, ByVal xmlTimbrado As String, ByRef descripcionError As String)
            Try
                Dim documento As New XmlDocument With {.PreserveWhitespace = True}
                documento.LoadXml(xmlTimbrado)
                If Not String.IsNullOrEmpty(rutaAddenda) AndAlso File.Exists(rutaAddenda) Then
                    Dim addenda As New XmlDocument
                    addenda.Load(rutaAddenda)
                    Dim comprobante As XmlElement = documento.DocumentElement
                    Dim elemento As XmlElement = documento.CreateElement(comprobante.Prefix, "Addenda", comprobante.NamespaceURI)
                    elemento.AppendChild(documento.ImportNode(addenda.DocumentElement, True))
                    comprobante.AppendChild(elemento)
                End If
                Using escritor As XmlWriter = XmlWriter.Create(rutaXml, New XmlWriterSettings With {.Encoding = New UTF8Encoding(False)})
                    documento.Save(escritor)
                End Using
            Catch ex As Exception
                descripcionError = ex.Message
            End Try
        End Sub

        ''' <summary>
        ''' Writes texto to ruta. A failure leaves its message in descripcionError.
        ''' </summary>
        Public Sub ConstruirArchivoTexto(ByVal ruta As String, ByVal texto As String, ByRef descripcionError As String)
            Try
                File.WriteAllText(ruta, texto, New UTF8Encoding(False))
            Catch ex As Exception
                descripcionError = ex.Message
            End Try
        End Sub
    End Class
End Namespace
