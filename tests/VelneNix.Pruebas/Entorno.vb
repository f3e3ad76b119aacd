Imports System.IO
Imports Xunit

<Assembly: AssemblyFixture(GetType(VelneNix.Pruebas.Entorno))>
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the service stand-in on the port that RutasPac.xml names, keeps the lines it prints and
''' hands out copies of the sample inputs in a scratch folder; stops the stand-in at the end.
''' </summary>
Public NotInheritable Class Entorno
    Implements IDisposable

    Public Const Cuenta As String = "User=demo|pwd=secreto"
    Public Const PasswordKey As String = "12345678a"
    Public Const RfcEmisor As String = "EPR010101AA1"

    Private ReadOnly carpeta As String = Path.Combine(Path.GetTempPath(), "VelneNix.Pruebas." & Guid.NewGuid().ToString("N"))
    Private ReadOnly servicio As Process
    Private ReadOnly salida As New List(Of String)

    Public Sub New()
        Dim puerto As Integer = New Uri(Ruta("WebServicePruebas")).Port
        Dim inicio As New ProcessStartInfo("mono", """" & Path.Combine(CarpetaPrograma, "ServicioPac.exe") & """ " & puerto & " demo:secreto") With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        servicio = Process.Start(inicio)
        AddHandler servicio.OutputDataReceived, Sub(s, e)
                                                    If e.Data IsNot Nothing Then SyncLock salida : salida.Add(e.Data) : End SyncLock
                                                End Sub
        servicio.BeginOutputReadLine()
        Esperar(Function() Lineas().Count > 0, 30)
    End Sub

    Public Shared ReadOnly Property CarpetaPrograma As String = AppDomain.CurrentDomain.BaseDirectory

    ''' <summary>An endpoint URL of RutasPac.xml.</summary>
    Public Shared Function Ruta(ByVal atributo As String) As String
        Return XElement.Load(Path.Combine(CarpetaPrograma, "RutasPac.xml")).Attribute(atributo).Value
    End Function

    Public Function Lineas() As List(Of String)
        SyncLock salida
            Return New List(Of String)(salida)
        End SyncLock
    End Function

    ''' <summary>True once the stand-in has printed a request on the path of the RutasPac.xml attribute for this operation.</summary>
    Public Function Vio(ByVal atributo As String, ByVal operacion As String) As Boolean
        Dim linea As String = New Uri(Ruta(atributo)).AbsolutePath & " " & operacion & " "
        Return Esperar(Function() Lineas().Any(Function(l) l.StartsWith(linea)), 5)
    End Function

    Private Shared Function Esperar(ByVal condicion As Func(Of Boolean), ByVal segundos As Integer) As Boolean
        Dim limite As Date = Date.Now.AddSeconds(segundos)
        While Not condicion() AndAlso Date.Now < limite
            Threading.Thread.Sleep(50)
        End While
        Return condicion()
    End Function

    ''' <summary>Copies the named samples into a new folder of their own and returns their paths.</summary>
    Public Function Copias(ParamArray nombres As String()) As String()
        Dim destino As String = Path.Combine(carpeta, Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(destino)
        Return nombres.Select(Function(n)
                                  File.Copy(Path.Combine(CarpetaPrograma, "muestras", n), Path.Combine(destino, n))
                                  Return Path.Combine(destino, n)
                              End Function).ToArray()
    End Function

    ''' <summary>Runs the settings string's action as a caller does.</summary>
    Public Shared Function Ejecutar(ByVal cadena As String) As FEL
        Dim fel As New FEL(cadena)
        fel.AsignarAccion()
        Return fel
    End Function

    ''' <summary>Stamps a fresh copy of the sample invoice in test mode; returns its path and UUID.</summary>
    Public Function FacturaTimbrada(ByRef uuid As String) As String
        Dim factura As String = Copias("factura.xml")(0)
        Ejecutar("Accion=TIMBRAR|ModoPruebas=1|" & Cuenta & "|RutaArchivo=" & factura)
        uuid = Timbre(factura).Attribute("UUID").Value
        Return factura
    End Function

    ''' <summary>The TimbreFiscalDigital of a stamped file.</summary>
    Public Shared Function Timbre(ByVal archivo As String) As XElement
        Return XDocument.Load(archivo).Descendants().Single(Function(e) e.Name.LocalName = "TimbreFiscalDigital")
    End Function

    ''' <summary>The settings of a cancellation with fresh copies of the certificate and key.</summary>
    Public Function Cancelacion(ByVal uuid As String, ByVal rutaAcuse As String) As String
        Dim archivos As String() = Copias("emisor.cer", "emisor.key")
        Return Cuenta & "|Rfc=" & RfcEmisor & "|RutaCer=" & archivos(0) & "|RutaKey=" & archivos(1) & "|PwdKey=" & PasswordKey &
               "|Uuid=" & uuid & "|RutaArchivo=" & rutaAcuse
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not servicio.HasExited Then servicio.Kill()
        servicio.WaitForExit()
        If Directory.Exists(carpeta) Then Directory.Delete(carpeta, True)
    End Sub
End Class
