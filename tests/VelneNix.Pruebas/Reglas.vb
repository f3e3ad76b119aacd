Imports System.IO
Imports Xunit

''' <summary>The error paths and rules that FEL's jobs rest on.</summary>
Public Class Reglas

    Private ReadOnly entorno As Entorno

    Public Sub New(ByVal entorno As Entorno)
        Me.entorno = entorno
    End Sub

    <Fact>
    Public Sub PasswordDelServicioIncorrecta_DejaElRechazoEnCodigoYDescripcion()
        Dim fel As FEL = Entorno.Ejecutar("Accion=TIMBRAR|ModoPruebas=1|User=demo|pwd=otra|RutaArchivo=" & entorno.Copias("factura.xml")(0))

        ' The refusal comes back as code 101 and its message on the FEL object, while Ack stays
        ' empty.
        Assert.Equal("101", fel.CodigoError)
        Assert.Equal("Usuario o contraseña inválidos", fel.DescripcionError)
        Assert.Equal("", fel.Ack)
    End Sub

    <Fact>
    Public Sub LlaveFaltanteOPasswordDeLlaveIncorrecta_NoSePuedeLeerElPfx()
        ' Both strings start from a valid cancellation and change one thing: the key path names a
        ' file that was never copied, or the key password differs from PasswordKey.
        Dim sinLlave As String = entorno.Cancelacion("x", "acuse.xml").Replace("emisor.key", "no-existe.key")
        Dim conPasswordMala As String = entorno.Cancelacion("x", "acuse.xml").Replace("PwdKey=" & Entorno.PasswordKey, "PwdKey=otra")

        ' A missing key and a wrong key password both have to produce the same pfx message.
        For Each cadena As String In {sinLlave, conPasswordMala}
            Dim fel As FEL = Entorno.Ejecutar("Accion=CANCELAR|ModoPruebas=1|" & cadena)
            Assert.StartsWith("No se puede leer el archivo pfx", fel.DescripcionError)
            Assert.Equal("", fel.Ack)
        Next
    End Sub

    <Fact>
    Public Sub UuidDesconocido_ElRechazoLlegaAlCallerSinAcuse()
        Dim factura As String = entorno.Copias("factura.xml")(0)
        Dim acuse As String = Path.Combine(Path.GetDirectoryName(factura), "acuse.xml")
        Dim uuid As String = Guid.NewGuid().ToString().ToUpperInvariant()

        ' Through the test-mode action, the 205 refusal still arrives in Ack as a RespuestaPac
        ' document, yet no receipt file is written.
        Dim cancelar As FEL = Entorno.Ejecutar("Accion=CANCELAR|ModoPruebas=1|" & entorno.Cancelacion(uuid, acuse) & "|RutaXMLCFDI=" & factura)
        Assert.StartsWith("<RespuestaPac>", cancelar.Ack)
        Assert.Contains("<CodigoResultado>205</CodigoResultado>", cancelar.Ack)
        Assert.Contains("<MensajeResultado>UUID no encontrado</MensajeResultado>", cancelar.Ack)
        Assert.False(File.Exists(acuse))

        ' cancelaCFDiProd is called directly. There the same refusal goes to DescripcionError as
        ' code|message|uuid|, and Ack stays empty.
        Dim produccion As New FEL(entorno.Cancelacion(uuid, acuse))
        produccion.cancelaCFDiProd()
        Assert.Contains("205|UUID no encontrado|" & uuid & "|", produccion.DescripcionError)
        Assert.Equal("", produccion.Ack)
        Assert.False(File.Exists(acuse))
    End Sub

    <Fact>
    Public Sub XmlATimbrarFaltante_ElServicioLoRechaza()
        Dim fel As FEL = Entorno.Ejecutar("Accion=TIMBRAR|ModoPruebas=1|" & Entorno.Cuenta & "|RutaArchivo=" & Path.Combine(Path.GetTempPath(), "no-existe.xml"))

        Assert.Equal("102", fel.CodigoError)
        Assert.Equal("", fel.Ack)
    End Sub

    <Fact>
    Public Sub AccionDesconocida_NoLlamaAlServicioNiCambiaAck()
        Dim antes As Integer = entorno.Lineas().Count
        ' FACTURAR is not an action FEL runs, so neither Ack nor DescripcionError is set.
        Dim fel As FEL = Entorno.Ejecutar("Accion=FACTURAR|ModoPruebas=1|" & Entorno.Cuenta & "|RutaArchivo=" & entorno.Copias("factura.xml")(0))

        Assert.Equal("", fel.Ack)
        Assert.Equal("", fel.DescripcionError)
        Assert.Equal(antes, entorno.Lineas().Count)
    End Sub
End Class
