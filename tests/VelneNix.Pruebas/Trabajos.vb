Imports System.IO
Imports Xunit

''' <summary>One test a job, each through FEL as a caller runs it, against the service stand-in.</summary>
Public Class Trabajos

    Private ReadOnly entorno As Entorno

    Public Sub New(ByVal entorno As Entorno)
        Me.entorno = entorno
    End Sub

    ''' <summary>Stamps a copy of the sample invoice and checks Ack, the file on disk and its addenda.</summary>
    Private Sub TimbrarFactura(ByVal accion As String, ByVal modoPruebas As String, ByVal atributoRuta As String)
        ' Both copies go into one new folder, so this stamping cannot touch files used by other
        ' tests.
        Dim archivos As String() = entorno.Copias("factura.xml", "addenda.xml")
        ' The stamped result is written over the copy at RutaArchivo, and RutaArchivoAddenda names
        ' the addenda to attach.
        Dim fel As FEL = Entorno.Ejecutar("Accion=" & accion & "|ModoPruebas=" & modoPruebas & "|" & Entorno.Cuenta &
                                          "|RutaArchivo=" & archivos(0) & "|RutaArchivoAddenda=" & archivos(1))

        Assert.Equal("", fel.DescripcionError)
        ' The UUID is read from the file on disk. Ack must hold the same UUID, which ties the
        ' returned text to the saved file.
        Dim uuid As String = Entorno.Timbre(archivos(0)).Attribute("UUID").Value
        Assert.Contains("tfd:TimbreFiscalDigital", fel.Ack)
        Assert.Contains(uuid, fel.Ack)
        Dim comprobante As XElement = XElement.Load(archivos(0))
        ' The addenda ends up as the root's last child and holds exactly one element,
        ' PedidoCliente.
        Assert.Equal("Addenda", comprobante.Elements().Last().Name.LocalName)
        Assert.Equal("PedidoCliente", comprobante.Elements().Last().Elements().Single().Name.LocalName)
        ' Vio waits up to five seconds for a printed line that starts with this attribute's URL
        ' path and the operation name. That shows which endpoint the action and ModoPruebas chose.
        Assert.True(entorno.Vio(atributoRuta, "TimbrarCFDI"))
    End Sub

    <Fact>
    Public Sub TimbrarEnPruebas_TimbraLaFacturaYGuardaLaAddenda()
        TimbrarFactura("TIMBRAR", "1", "WebServicePruebas")
    End Sub

    <Fact>
    Public Sub SoloTimbrarEnProduccion_UsaElServicioDeProduccion()
        ' SOLOTIMBRAR with ModoPruebas=0 has to reach the production URL instead of the test one.
        TimbrarFactura("SOLOTIMBRAR", "0", "WebServiceProd")
    End Sub

    Private Sub TimbrarRetencion(ByVal modoPruebas As String, ByVal atributoRuta As String, ByVal operacion As String)
        Dim retencion As String = entorno.Copias("retencion.xml")(0)
        ' A retention document goes through the same TIMBRAR action as an invoice.
        Dim fel As FEL = Entorno.Ejecutar("Accion=TIMBRAR|ModoPruebas=" & modoPruebas & "|" & Entorno.Cuenta & "|RutaArchivo=" & retencion)

        Assert.Equal("", fel.DescripcionError)
        ' For a retention, Ack is a whole XML document that starts with its declaration.
        Assert.StartsWith("<?xml", fel.Ack)
        Assert.Contains(Entorno.Timbre(retencion).Attribute("UUID").Value, fel.Ack)
        ' The root of the saved file is still Retenciones.
        Assert.Equal("Retenciones", XElement.Load(retencion).Name.LocalName)
        Assert.True(entorno.Vio(atributoRuta, operacion))
    End Sub

    <Fact>
    Public Sub TimbrarRetencionEnPruebas_UsaLaRutaDeRetencionPruebas()
        TimbrarRetencion("1", "WSRetencionPruebas", "TimbrarRetencionTest")
    End Sub

    <Fact>
    Public Sub TimbrarRetencionEnProduccion_UsaLaRutaDeRetencionProd()
        ' Production retentions use both a different URL and a different operation name from test
        ' mode.
        TimbrarRetencion("0", "WSRetencionProd", "TimbrarRetencion")
    End Sub

    <Fact>
    Public Sub Cancelar_LeeReceptorYTotalDelXmlYGuardaElAcuseYLosLogs()
        Dim uuid As String = Nothing
        Dim factura As String = entorno.FacturaTimbrada(uuid)
        Dim acuse As String = Path.Combine(Path.GetDirectoryName(factura), "acuse.xml")
        ' The logs sit in the program folder. They are deleted first so the checks read only what
        ' this run wrote.
        Dim logs As String() = {"log_FELCDFITotal.txt", "log_CFDIaCancelar.txt", "log_DatosEnviados.txt"}.Select(Function(n) Path.Combine(Entorno.CarpetaPrograma, n)).ToArray()
        For Each log As String In logs
            File.Delete(log)
        Next

        ' GuardarLog=1 turns the logs on. RutaXMLCFDI points at the stamped invoice, from which
        ' the receiver RFC and the total are read.
        Dim fel As FEL = Entorno.Ejecutar("Accion=CANCELAR|ModoPruebas=1|GuardarLog=1|" & entorno.Cancelacion(uuid, acuse) & "|RutaXMLCFDI=" & factura)

        Assert.Equal("", fel.DescripcionError)
        Dim textoAcuse As String = File.ReadAllText(acuse)
        Assert.Contains(uuid, textoAcuse)
        ' Ack is the receipt text, then CRLF, then the RespuestaPac document.
        Assert.StartsWith(textoAcuse & vbCrLf & "<RespuestaPac>", fel.Ack)
        Assert.Contains("<CodigoResultado>201</CodigoResultado>", fel.Ack)
        Assert.Contains("<OperacionExitosa>True</OperacionExitosa>", fel.Ack)
        ' The total log holds only the invoice total, 1160.00 for the sample, with no label or
        ' newline.
        Assert.Equal("1160.00", File.ReadAllText(logs(0)))
        ' The second log is a verbatim copy of the invoice.
        Assert.Equal(File.ReadAllText(factura), File.ReadAllText(logs(1)))
        Assert.Contains("CFDI RFC Receptor=XAXX010101000", File.ReadAllText(logs(2)))
    End Sub

    <Fact>
    Public Sub CancelaCFDiProd_GuardaElAcuse()
        Dim uuid As String = Nothing
        Dim factura As String = entorno.FacturaTimbrada(uuid)
        Dim acuse As String = Path.Combine(Path.GetDirectoryName(factura), "acuse.xml")
        ' FEL is built without Accion or ModoPruebas, and its production cancellation is called
        ' directly.
        Dim fel As New FEL(entorno.Cancelacion(uuid, acuse))

        fel.cancelaCFDiProd()

        Assert.Equal("", fel.DescripcionError)
        Assert.Contains(uuid, fel.Ack)
        ' The receipt file is exactly the Ack text.
        Assert.Equal(fel.Ack, File.ReadAllText(acuse))
        Assert.True(entorno.Vio("WebServiceProd", "CancelarCFDI"))
    End Sub
End Class
