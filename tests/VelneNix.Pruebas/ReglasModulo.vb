Imports System.IO
Imports Xunit

''' <summary>The rules of Modulo: reading the settings string and saving the stamped CFDI.</summary>
Public Class ReglasModulo

    <Fact>
    Public Sub InicializaVariables_NombresSinMayusculasBooleanosArregloYOmitidos()
        ' Each ByRef output of inicializaVariables needs a local for the call to compile.
        Dim cfdsdk, modoPruebas, guardaArchivo, usarFirmaSat, guardarLog As Boolean
        Dim idSesion, accion, user, pwd, rutaCer, rutaKey, pwdKey, pwdPfx, rfc, fecha, uuid, rutaArchivo, ack, codigoError,
            descripcionError, token, cuenta, rutaArchivoOut, rutaAddenda, rutaXml, rfcReceptor, total, motivo, uuidSustitucion As String
        Dim uuids As String() = Nothing
        Dim tiempoEspera As Integer
        ' Given a non-empty value so that the later check shows inicializaVariables resets ack to
        ' "".
        ack = "previo"

        ' The keys ACCION, modopruebas and PWD show that names are matched without regard to case.
        ' "PWD=a=b" shows the value is everything after the first "=", giving "a=b". Booleans
        ' accept both "1" and "True".
        Call New Modulo.Modulo().inicializaVariables("ACCION=CANCELAR|modopruebas=1|GuardarLog=True|CFDSDK=0|UsarFirmaSat=False|UuidArray=A,B,C|TiempoEspera=30|PWD=a=b",
            cfdsdk, idSesion, accion, user, pwd, rutaCer, rutaKey, pwdKey, pwdPfx, rfc, fecha, uuid, rutaArchivo, modoPruebas, ack, codigoError,
            descripcionError, uuids, token, cuenta, rutaArchivoOut, guardaArchivo, usarFirmaSat, guardarLog, rutaAddenda, rutaXml, rfcReceptor,
            total, tiempoEspera, motivo, uuidSustitucion)

        Assert.Equal("CANCELAR", accion)
        Assert.Equal("a=b", pwd)
        Assert.True(modoPruebas)
        Assert.True(guardarLog)
        Assert.False(cfdsdk)
        Assert.False(usarFirmaSat)
        ' GuardaArchivo is absent from the string and stays False.
        Assert.False(guardaArchivo)
        ' UuidArray is split on commas: "A,B,C" gives three elements.
        Assert.Equal({"A", "B", "C"}, uuids)
        Assert.Equal(30, tiempoEspera)
        ' Omitted text settings come back as "", not Nothing.
        Assert.Equal("", rfcReceptor)
        Assert.Equal("", total)
        Assert.Equal("", ack)
    End Sub

    ''' <summary>
    ''' A minimal stamped CFDI with an empty Complemento, used as the input for saving.
    ''' </summary>
    Private Const Timbrado As String = "<cfdi:Comprobante xmlns:cfdi=""http://www.sat.gob.mx/cfd/3"" Total=""1.00""><cfdi:Complemento /></cfdi:Comprobante>"

    <Fact>
    Public Sub GuardarCFDIConAddenda_AgregaLaAddendaSoloSiElArchivoExiste()
        Dim carpeta As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(carpeta)
        Dim addenda As String = Path.Combine(carpeta, "addenda.xml")
        File.WriteAllText(addenda, "<Pedido Numero=""7"" />")
        Dim conAddenda As String = Path.Combine(carpeta, "con.xml")
        Dim sinAddenda As String = Path.Combine(carpeta, "sin.xml")
        Dim errorDescrito As String = ""

        Dim modulo As New Modulo.Modulo()
        ' The first call names an existing addenda file and the second a missing one. Neither call
        ' writes a description into errorDescrito.
        modulo.GuardarCFDIConAddenda(conAddenda, addenda, Timbrado, errorDescrito)
        modulo.GuardarCFDIConAddenda(sinAddenda, Path.Combine(carpeta, "no-existe.xml"), Timbrado, errorDescrito)

        Assert.Equal("", errorDescrito)
        ' The addenda is added as the root's last child, a cfdi-namespace Addenda that wraps the
        ' addenda file's root element.
        Dim ultimo As XElement = XElement.Load(conAddenda).Elements().Last()
        Assert.Equal(XName.Get("Addenda", "http://www.sat.gob.mx/cfd/3"), ultimo.Name)
        Assert.Equal("7", ultimo.Element("Pedido").Attribute("Numero").Value)
        ' Without an addenda file, the saved document equals the input exactly.
        Assert.True(XNode.DeepEquals(XElement.Parse(Timbrado), XElement.Load(sinAddenda)))
        Directory.Delete(carpeta, True)
    End Sub

    <Fact>
    Public Sub GuardarCFDIConAddenda_XmlMalFormado_DescribeElErrorSinTocarElArchivo()
        ' A temp file with known content, so that any overwrite would show.
        Dim archivo As String = Path.GetTempFileName()
        File.WriteAllText(archivo, "original")
        Dim errorDescrito As String = ""

        ' Truncated XML is reported through errorDescrito instead of being thrown, and the
        ' existing file keeps its content.
        Call New Modulo.Modulo().GuardarCFDIConAddenda(archivo, "", "<cfdi:Comprobante", errorDescrito)

        Assert.NotEqual("", errorDescrito)
        Assert.Equal("original", File.ReadAllText(archivo))
        File.Delete(archivo)
    End Sub
End Class
