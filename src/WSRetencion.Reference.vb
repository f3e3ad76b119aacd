' Defines data types that XmlSerializer fills from XML responses, along with event-argument
' classes that deliver the results of asynchronous operations. The response classes nest other
' types: TimbreRet sits inside RespuestaRetencion, and the report, credit and cancellation
' responses hold arrays of row, package and detail records. Every value-type member has a
' companion XxxSpecified flag, which tells present elements from absent ones. String members
' marked IsNullable read and write Nothing as nil elements. Each CompletedEventArgs class keeps
' the raw results array from its operation, and its Result property rethrows any failure or
' cancellation before casting the first entry to the response type.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Eight of the CompletedEventArgs classes below cast their result to this response type, from
''' TimbrarRetencion through ConsultarTimbreRetencionPorReferencia. Serializable allows runtime
''' serialization, and DebuggerStepThrough makes the debugger skip these accessors. The XmlType
''' namespace sets the namespace XmlSerializer expects for this type's child elements, so elements
''' in any other namespace are not mapped onto these properties.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.Negocios")>  _
Public Class RespuestaRetencion
    
    Private codigoRespuestaField As String
    
    ''' <summary>
    ''' An Integer defaults to 0, so a value of 0 alone cannot tell a reported zero from a missing
    ''' element; creditosRestantesFieldSpecified records that difference.
    ''' </summary>
    Private creditosRestantesField As Integer
    
    ''' <summary>
    ''' Backing flag for CreditosRestantesSpecified; it stays False on a new instance until the
    ''' setter or the deserializer changes it.
    ''' </summary>
    Private creditosRestantesFieldSpecified As Boolean
    
    Private mensajeErrorField As String
    
    Private mensajeErrorDetalladoField As String
    
    Private operacionExitosaField As Boolean
    
    Private operacionExitosaFieldSpecified As Boolean
    
    Private pDFResultadoField As String
    
    Private timbreField As TimbreRet
    
    Private xMLResultadoField As String
    
    ''' <summary>
    ''' With IsNullable true, a Nothing value is written as an element marked xsi:nil instead of
    ''' being left out, and a nil element read back gives Nothing rather than an empty string.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CodigoRespuesta() As String
        Get
            Return Me.codigoRespuestaField
        End Get
        Set
            Me.codigoRespuestaField = value
        End Set
    End Property
    
    Public Property CreditosRestantes() As Integer
        Get
            Return Me.creditosRestantesField
        End Get
        Set
            Me.creditosRestantesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlSerializer links a property named XxxSpecified to Xxx. When writing, CreditosRestantes is
    ''' emitted only if this flag is True. When reading, the flag becomes True only if the element
    ''' was present. XmlIgnore keeps the flag itself out of the XML. For example, setting
    ''' CreditosRestantes to 5 without setting this flag sends no element at all.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreditosRestantesSpecified() As Boolean
        Get
            Return Me.creditosRestantesFieldSpecified
        End Get
        Set
            Me.creditosRestantesFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MensajeError() As String
        Get
            Return Me.mensajeErrorField
        End Get
        Set
            Me.mensajeErrorField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MensajeErrorDetallado() As String
        Get
            Return Me.mensajeErrorDetalladoField
        End Get
        Set
            Me.mensajeErrorDetalladoField = value
        End Set
    End Property
    
    ''' <summary>
    ''' False on its own is ambiguous here: an omitted element and an explicit false both leave this
    ''' field False. Read OperacionExitosaSpecified before treating False as a failed operation.
    ''' </summary>
    Public Property OperacionExitosa() As Boolean
        Get
            Return Me.operacionExitosaField
        End Get
        Set
            Me.operacionExitosaField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Becomes True on deserialization only when the response contained the OperacionExitosa
    ''' element; must also be set True when building an instance to send.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OperacionExitosaSpecified() As Boolean
        Get
            Return Me.operacionExitosaFieldSpecified
        End Get
        Set
            Me.operacionExitosaFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PDFResultado() As String
        Get
            Return Me.pDFResultadoField
        End Get
        Set
            Me.pDFResultadoField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nested TimbreRet element. A missing or nil element leaves this property Nothing, so check it
    ''' before reading FechaTimbrado, UUID or the other members.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Timbre() As TimbreRet
        Get
            Return Me.timbreField
        End Get
        Set
            Me.timbreField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property XMLResultado() As String
        Get
            Return Me.xMLResultadoField
        End Get
        Set
            Me.xMLResultadoField = value
        End Set
    End Property
End Class

''' <summary>
''' Nested inside RespuestaRetencion.Timbre. Its own XmlType namespace decides which namespace its
''' child elements are read from, so the nested XML has to use that namespace for these properties
''' to fill.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.Negocios")>  _
Public Class TimbreRet
    
    Private estadoField As String
    
    ''' <summary>
    ''' Date is a value type that defaults to Date.MinValue, so a missing element leaves that
    ''' default in place; fechaTimbradoFieldSpecified records whether a date actually arrived.
    ''' </summary>
    Private fechaTimbradoField As Date
    
    Private fechaTimbradoFieldSpecified As Boolean
    
    Private numeroCertificadoSATField As String
    
    Private selloCFDField As String
    
    Private selloSATField As String
    
    Private uUIDField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Estado() As String
        Get
            Return Me.estadoField
        End Get
        Set
            Me.estadoField = value
        End Set
    End Property
    
    Public Property FechaTimbrado() As Date
        Get
            Return Me.fechaTimbradoField
        End Get
        Set
            Me.fechaTimbradoField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Check this before trusting FechaTimbrado. When it is False, the date is the default value
    ''' and was not supplied. When writing, set it True or the date element is omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FechaTimbradoSpecified() As Boolean
        Get
            Return Me.fechaTimbradoFieldSpecified
        End Get
        Set
            Me.fechaTimbradoFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NumeroCertificadoSAT() As String
        Get
            Return Me.numeroCertificadoSATField
        End Get
        Set
            Me.numeroCertificadoSATField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SelloCFD() As String
        Get
            Return Me.selloCFDField
        End Get
        Set
            Me.selloCFDField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SelloSAT() As String
        Get
            Return Me.selloSATField
        End Get
        Set
            Me.selloSATField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UUID() As String
        Get
            Return Me.uUIDField
        End Get
        Set
            Me.uUIDField = value
        End Set
    End Property
End Class

''' <summary>
''' Two value-type members here, FechaTimbrado and NoFila, each come with a Specified flag. The four
''' string members use IsNullable, so Nothing makes a round trip as a nil element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.Negocios")>  _
Public Class RegistroTimbre2
    
    Private estadoField As String
    
    Private fechaTimbradoField As Date
    
    Private fechaTimbradoFieldSpecified As Boolean
    
    ''' <summary>
    ''' Integer defaulting to 0. A 0 with noFilaFieldSpecified False means the element was absent,
    ''' while a 0 with the flag True was sent explicitly.
    ''' </summary>
    Private noFilaField As Integer
    
    Private noFilaFieldSpecified As Boolean
    
    Private rFCEmisorField As String
    
    Private rFCReceptorField As String
    
    Private uUIDField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Estado() As String
        Get
            Return Me.estadoField
        End Get
        Set
            Me.estadoField = value
        End Set
    End Property
    
    Public Property FechaTimbrado() As Date
        Get
            Return Me.fechaTimbradoField
        End Get
        Set
            Me.fechaTimbradoField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same presence rule as in TimbreRet: False means FechaTimbrado still holds Date.MinValue and
    ''' no date element was read or will be written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FechaTimbradoSpecified() As Boolean
        Get
            Return Me.fechaTimbradoFieldSpecified
        End Get
        Set
            Me.fechaTimbradoFieldSpecified = value
        End Set
    End Property
    
    Public Property NoFila() As Integer
        Get
            Return Me.noFilaField
        End Get
        Set
            Me.noFilaField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Set this True when building a row to serialize; otherwise NoFila is left out of the XML
    ''' whatever its value.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NoFilaSpecified() As Boolean
        Get
            Return Me.noFilaFieldSpecified
        End Get
        Set
            Me.noFilaFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RFCEmisor() As String
        Get
            Return Me.rFCEmisorField
        End Get
        Set
            Me.rFCEmisorField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RFCReceptor() As String
        Get
            Return Me.rFCReceptorField
        End Get
        Set
            Me.rFCReceptorField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UUID() As String
        Get
            Return Me.uUIDField
        End Get
        Set
            Me.uUIDField = value
        End Set
    End Property
End Class

''' <summary>
''' Report response carrying both a list of RegistroTimbre rows and an overall count. These are
''' independent elements and no code here links them, so TotalComprobantesPeriodo need not equal the
''' array length.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.Negocios")>  _
Public Class RespuestaReporte2
    
    ''' <summary>
    ''' Stays Nothing when the element is absent or nil, so check for Nothing before looping. An
    ''' empty wrapper element gives a zero-length array instead.
    ''' </summary>
    Private listaComprobantesField() As RegistroTimbre
    
    Private mensajeErrorField As String
    
    Private operacionExitosaField As Boolean
    
    Private operacionExitosaFieldSpecified As Boolean
    
    Private totalComprobantesPeriodoField As Integer
    
    Private totalComprobantesPeriodoFieldSpecified As Boolean
    
    ''' <summary>
    ''' XmlArray writes the rows inside a single ListaComprobantes wrapper element with one child
    ''' per item. IsNullable makes a Nothing array serialize as a nil wrapper rather than as no
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)>  _
    Public Property ListaComprobantes() As RegistroTimbre()
        Get
            Return Me.listaComprobantesField
        End Get
        Set
            Me.listaComprobantesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MensajeError() As String
        Get
            Return Me.mensajeErrorField
        End Get
        Set
            Me.mensajeErrorField = value
        End Set
    End Property
    
    Public Property OperacionExitosa() As Boolean
        Get
            Return Me.operacionExitosaField
        End Get
        Set
            Me.operacionExitosaField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OperacionExitosaSpecified() As Boolean
        Get
            Return Me.operacionExitosaFieldSpecified
        End Get
        Set
            Me.operacionExitosaFieldSpecified = value
        End Set
    End Property
    
    Public Property TotalComprobantesPeriodo() As Integer
        Get
            Return Me.totalComprobantesPeriodoField
        End Get
        Set
            Me.totalComprobantesPeriodoField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Tells a reported total of 0 from an omitted total, since both leave TotalComprobantesPeriodo
    ''' at 0.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TotalComprobantesPeriodoSpecified() As Boolean
        Get
            Return Me.totalComprobantesPeriodoFieldSpecified
        End Get
        Set
            Me.totalComprobantesPeriodoFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Each of the seven value-type members, including the two Nullable(Of Date) dates, has its own
''' Specified flag, so any of them can be independently absent from the XML. Paquete, a string,
''' relies on IsNullable instead.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.Negocios")>  _
Public Class DetallesPaqueteCreditos2
    
    Private enUsoField As Boolean
    
    Private enUsoFieldSpecified As Boolean
    
    ''' <summary>
    ''' A Nullable(Of Date) combined with IsNullable and a Specified flag gives three states. With
    ''' the flag False, no element is written. With the flag True and Nothing, a nil element is
    ''' written. With the flag True and a date, a dated element is written.
    ''' </summary>
    Private fechaActivacionField As System.Nullable(Of Date)
    
    Private fechaActivacionFieldSpecified As Boolean
    
    Private fechaVencimientoField As System.Nullable(Of Date)
    
    Private fechaVencimientoFieldSpecified As Boolean
    
    Private paqueteField As String
    
    ''' <summary>
    ''' Timbres, TimbresUsados and TimbresRestantes are separate elements, and nothing here enforces
    ''' Timbres = TimbresUsados + TimbresRestantes. Values of 100, 30 and 70 agree only because the
    ''' sender made them agree.
    ''' </summary>
    Private timbresField As Integer
    
    Private timbresFieldSpecified As Boolean
    
    Private timbresRestantesField As Integer
    
    Private timbresRestantesFieldSpecified As Boolean
    
    Private timbresUsadosField As Integer
    
    Private timbresUsadosFieldSpecified As Boolean
    
    ''' <summary>
    ''' Boolean defaulting to False. Read it together with VigenteSpecified, since an omitted
    ''' element also leaves False.
    ''' </summary>
    Private vigenteField As Boolean
    
    Private vigenteFieldSpecified As Boolean
    
    Public Property EnUso() As Boolean
        Get
            Return Me.enUsoField
        End Get
        Set
            Me.enUsoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property EnUsoSpecified() As Boolean
        Get
            Return Me.enUsoFieldSpecified
        End Get
        Set
            Me.enUsoFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FechaActivacion() As System.Nullable(Of Date)
        Get
            Return Me.fechaActivacionField
        End Get
        Set
            Me.fechaActivacionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Must be True for FechaActivacion to be written at all, even when it holds a date. On read it
    ''' becomes True when the element is present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FechaActivacionSpecified() As Boolean
        Get
            Return Me.fechaActivacionFieldSpecified
        End Get
        Set
            Me.fechaActivacionFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FechaVencimiento() As System.Nullable(Of Date)
        Get
            Return Me.fechaVencimientoField
        End Get
        Set
            Me.fechaVencimientoField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Works like FechaActivacionSpecified: with this False, FechaVencimiento is skipped on write,
    ''' whatever the Nullable holds.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FechaVencimientoSpecified() As Boolean
        Get
            Return Me.fechaVencimientoFieldSpecified
        End Get
        Set
            Me.fechaVencimientoFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Paquete() As String
        Get
            Return Me.paqueteField
        End Get
        Set
            Me.paqueteField = value
        End Set
    End Property
    
    Public Property Timbres() As Integer
        Get
            Return Me.timbresField
        End Get
        Set
            Me.timbresField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Timbres is written only when this is True, and on read it tells a received 0 from a missing
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TimbresSpecified() As Boolean
        Get
            Return Me.timbresFieldSpecified
        End Get
        Set
            Me.timbresFieldSpecified = value
        End Set
    End Property
    
    Public Property TimbresRestantes() As Integer
        Get
            Return Me.timbresRestantesField
        End Get
        Set
            Me.timbresRestantesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TimbresRestantesSpecified() As Boolean
        Get
            Return Me.timbresRestantesFieldSpecified
        End Get
        Set
            Me.timbresRestantesFieldSpecified = value
        End Set
    End Property
    
    Public Property TimbresUsados() As Integer
        Get
            Return Me.timbresUsadosField
        End Get
        Set
            Me.timbresUsadosField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TimbresUsadosSpecified() As Boolean
        Get
            Return Me.timbresUsadosFieldSpecified
        End Get
        Set
            Me.timbresUsadosFieldSpecified = value
        End Set
    End Property
    
    Public Property Vigente() As Boolean
        Get
            Return Me.vigenteField
        End Get
        Set
            Me.vigenteField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property VigenteSpecified() As Boolean
        Get
            Return Me.vigenteFieldSpecified
        End Get
        Set
            Me.vigenteFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Credit query response whose Paquetes array is typed as DetallesPaqueteCreditos. The array, the
''' message and the success flag are read independently of one another.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.Negocios")>  _
Public Class RespuestaCreditos2
    
    Private mensajeErrorField As String
    
    Private operacionExitosaField As Boolean
    
    Private operacionExitosaFieldSpecified As Boolean
    
    ''' <summary>
    ''' Remains Nothing when the service omits or nils the array, so check before enumerating.
    ''' </summary>
    Private paquetesField() As DetallesPaqueteCreditos
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MensajeError() As String
        Get
            Return Me.mensajeErrorField
        End Get
        Set
            Me.mensajeErrorField = value
        End Set
    End Property
    
    ''' <summary>
    ''' When OperacionExitosaSpecified is False this reads False even though no value was received,
    ''' so test the flag before treating False as a failure.
    ''' </summary>
    Public Property OperacionExitosa() As Boolean
        Get
            Return Me.operacionExitosaField
        End Get
        Set
            Me.operacionExitosaField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OperacionExitosaSpecified() As Boolean
        Get
            Return Me.operacionExitosaFieldSpecified
        End Get
        Set
            Me.operacionExitosaFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlArray with IsNullable: a Nothing array becomes a nil Paquetes wrapper, and an empty array
    ''' becomes an empty wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)>  _
    Public Property Paquetes() As DetallesPaqueteCreditos()
        Get
            Return Me.paquetesField
        End Get
        Set
            Me.paquetesField = value
        End Set
    End Property
End Class

''' <summary>
''' Holds only strings, so it needs no Specified flags. Each of the three properties is Nothing when
''' its element is nil or missing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.Negocios")>  _
Public Class DetalleCancelacion2
    
    Private codigoResultadoField As String
    
    Private mensajeResultadoField As String
    
    Private uUIDField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CodigoResultado() As String
        Get
            Return Me.codigoResultadoField
        End Get
        Set
            Me.codigoResultadoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MensajeResultado() As String
        Get
            Return Me.mensajeResultadoField
        End Get
        Set
            Me.mensajeResultadoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UUID() As String
        Get
            Return Me.uUIDField
        End Get
        Set
            Me.uUIDField = value
        End Set
    End Property
End Class

''' <summary>
''' Overall OperacionExitosa and the entries of DetallesCancelacion are separate elements, so a
''' caller inspects each rather than inferring one from the other.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.Negocios")>  _
Public Class RespuestaCancelacion2
    
    ''' <summary>
    ''' Nothing unless the response includes the DetallesCancelacion wrapper; a nil wrapper also
    ''' gives Nothing.
    ''' </summary>
    Private detallesCancelacionField() As DetalleCancelacion
    
    Private mensajeErrorField As String
    
    Private mensajeErrorDetalladoField As String
    
    Private operacionExitosaField As Boolean
    
    Private operacionExitosaFieldSpecified As Boolean
    
    Private xMLAcuseField As String
    
    ''' <summary>
    ''' Items are written as children of one DetallesCancelacion wrapper element, and IsNullable
    ''' turns a Nothing array into a nil wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)>  _
    Public Property DetallesCancelacion() As DetalleCancelacion()
        Get
            Return Me.detallesCancelacionField
        End Get
        Set
            Me.detallesCancelacionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MensajeError() As String
        Get
            Return Me.mensajeErrorField
        End Get
        Set
            Me.mensajeErrorField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MensajeErrorDetallado() As String
        Get
            Return Me.mensajeErrorDetalladoField
        End Get
        Set
            Me.mensajeErrorDetalladoField = value
        End Set
    End Property
    
    Public Property OperacionExitosa() As Boolean
        Get
            Return Me.operacionExitosaField
        End Get
        Set
            Me.operacionExitosaField = value
        End Set
    End Property
    
    ''' <summary>
    ''' As in the other responses, False here means OperacionExitosa was not received, not that the
    ''' operation failed.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OperacionExitosaSpecified() As Boolean
        Get
            Return Me.operacionExitosaFieldSpecified
        End Get
        Set
            Me.operacionExitosaFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property XMLAcuse() As String
        Get
            Return Me.xMLAcuseField
        End Get
        Set
            Me.xMLAcuseField = value
        End Set
    End Property
End Class

''' <summary>
''' Passed to the handler when an asynchronous TimbrarRetencion operation completes. The base
''' AsyncCompletedEventArgs holds the error, the cancellation flag and the user state.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.33440"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class TimbrarRetencionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Return values of the operation in order. Only index 0 is ever read, and it is expected to
    ''' hold the response object.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend, so only code in this assembly creates these arguments. The array reference is stored
    ''' as received.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' RaiseExceptionIfNecessary throws a TargetInvocationException wrapping Error when the
    ''' operation failed, or an InvalidOperationException when it was cancelled. Check Error and
    ''' Cancelled before reading Result.
    ''' </summary>
    Public ReadOnly Property Result() As RespuestaRetencion
        Get
            Me.RaiseExceptionIfNecessary
            ' The CType cast follows the usual rules: a Nothing entry gives Nothing, an object of
            ' another type throws InvalidCastException, and an empty array throws
            ' IndexOutOfRangeException.
            Return CType(Me.results(0),RespuestaRetencion)
        End Get
    End Property
End Class

''' <summary>
''' Same shape and result type as TimbrarRetencionCompletedEventArgs, but a separate class, so
''' handlers of the TimbrarRetencionTest operation receive their own argument type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.33440"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class TimbrarRetencionTestCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Throws before any cast when Error is set or Cancelled is True, so the failure shows up at
    ''' the point where Result is read.
    ''' </summary>
    Public ReadOnly Property Result() As RespuestaRetencion
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RespuestaRetencion)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for CancelarRetenciones. Unlike the retention classes above, its result is
''' cast to RespuestaCancelacion.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.33440"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CancelarRetencionesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Runs the same checks as the other Result properties, then casts results(0) to
    ''' RespuestaCancelacion. An entry of any other type throws InvalidCastException.
    ''' </summary>
    Public ReadOnly Property Result() As RespuestaCancelacion
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RespuestaCancelacion)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for CancelarUnaRetencion. They share the RespuestaCancelacion result type
''' with CancelarRetencionesCompletedEventArgs but are a distinct class.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.33440"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CancelarUnaRetencionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Reading this after a cancelled operation throws InvalidOperationException, so handlers check
    ''' Cancelled first.
    ''' </summary>
    Public ReadOnly Property Result() As RespuestaCancelacion
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RespuestaCancelacion)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for ObtenerPDFRetencion, whose result reuses RespuestaRetencion. Its
''' PDFResultado and XMLResultado strings may each be Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.33440"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ObtenerPDFRetencionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Rethrows a stored failure wrapped in TargetInvocationException, then casts index 0 to
    ''' RespuestaRetencion.
    ''' </summary>
    Public ReadOnly Property Result() As RespuestaRetencion
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RespuestaRetencion)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for ObtenerAcuseEnvioRetencion, again typed to RespuestaRetencion.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.33440"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ObtenerAcuseEnvioRetencionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' The same guard-then-cast sequence: a failed or cancelled operation throws before results(0)
    ''' is touched.
    ''' </summary>
    Public ReadOnly Property Result() As RespuestaRetencion
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RespuestaRetencion)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for ObtenerAcuseCancelacionRetencion. Its result is RespuestaRetencion, not
''' RespuestaCancelacion.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.33440"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ObtenerAcuseCancelacionRetencionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Any stored Error surfaces here as a TargetInvocationException whose InnerException is the
    ''' original error.
    ''' </summary>
    Public ReadOnly Property Result() As RespuestaRetencion
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RespuestaRetencion)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for ObtenerSeguimientoCancelacionRetencion, typed to RespuestaRetencion.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.33440"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ObtenerSeguimientoCancelacionRetencionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Throws on failure or cancellation; otherwise returns results(0) as RespuestaRetencion, which
    ''' is Nothing if that entry is Nothing.
    ''' </summary>
    Public ReadOnly Property Result() As RespuestaRetencion
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RespuestaRetencion)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for ConsultarComplementoTimbreRetencion. The result is a RespuestaRetencion
''' whose Timbre can be read once it is checked for Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.33440"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ConsultarComplementoTimbreRetencionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' The same checks as every other Result property: Error, then Cancelled, then the cast of the
    ''' first entry.
    ''' </summary>
    Public ReadOnly Property Result() As RespuestaRetencion
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RespuestaRetencion)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for ConsultarTimbreRetencionPorReferencia, the last of the eight classes
''' whose result is RespuestaRetencion.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.33440"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ConsultarTimbreRetencionPorReferenciaCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Throws before the cast if the operation failed or was cancelled; a results array with no
    ''' elements throws IndexOutOfRangeException.
    ''' </summary>
    Public ReadOnly Property Result() As RespuestaRetencion
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RespuestaRetencion)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for ConsultarCreditosRetencion, whose result is cast to RespuestaCreditos.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.33440"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ConsultarCreditosRetencionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Guards with RaiseExceptionIfNecessary, then casts results(0) to RespuestaCreditos. An entry
    ''' of a different type throws InvalidCastException.
    ''' </summary>
    Public ReadOnly Property Result() As RespuestaCreditos
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RespuestaCreditos)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments for ConsultarComprobantesRetencion, whose result is cast to
''' RespuestaReporte.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.33440"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ConsultarComprobantesRetencionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Throws on failure or cancellation before the cast, so handlers check Error and Cancelled
    ''' before reading this property.
    ''' </summary>
    Public ReadOnly Property Result() As RespuestaReporte
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RespuestaReporte)
        End Get
    End Property
End Class
