' Declares the XML shapes of a web service's responses, plus the completion arguments and handler
' delegates for its asynchronous calls. Each response class is a plain holder of private fields
' behind properties. XmlSerializer reads and writes these classes, so element names come from the
' property names and every class shares one XML namespace. Value-typed members are paired with an
' XmlIgnore'd ...Specified flag that records whether the element was present. Each
' completion-argument class wraps one call's result array, and reading its Result throws for a
' failed or cancelled call before returning the first element.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Response type shared by seven of the completion-argument classes below: TimbrarCFDI, ObtenerPDF,
''' ObtenerAcuseEnvio, ObtenerAcuseCancelacion, CambiarPassword, ConsultarComplementoTimbre and
''' ConsultarTimbrePorReferencia. Most members are optional strings, so any of them can be Nothing
''' depending on the operation. XmlType puts every element in the service's data-contract namespace;
''' if that value changes, incoming elements stop matching and the serializer skips them, leaving
''' members at their defaults.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
Public Class RespuestaTFD33
    
    ''' <summary>
    ''' Backing fields hold exactly what the serializer or caller set; no property validates, trims
    ''' or converts its value.
    ''' </summary>
    Private codigoConfirmacionField As String
    
    Private codigoRespuestaField As String
    
    ''' <summary>
    ''' Value-type field, so it cannot be Nothing; when the element is absent it stays 0, which
    ''' looks the same as a real zero balance.
    ''' </summary>
    Private creditosRestantesField As Integer
    
    ''' <summary>
    ''' Presence flag for creditosRestantesField: False by default, and set to True by the
    ''' serializer when it reads a CreditosRestantes element.
    ''' </summary>
    Private creditosRestantesFieldSpecified As Boolean
    
    Private mensajeErrorField As String
    
    Private mensajeErrorDetalladoField As String
    
    Private operacionExitosaField As Boolean
    
    Private operacionExitosaFieldSpecified As Boolean
    
    Private pDFResultadoField As String
    
    Private timbreField As Timbre33
    
    Private xMLResultadoField As String
    
    ''' <summary>
    ''' IsNullable:=true writes a Nothing value as an empty element marked xsi:nil="true" instead of
    ''' leaving the element out, and reading such an element gives Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CodigoConfirmacion() As String
        Get
            Return Me.codigoConfirmacionField
        End Get
        Set
            Me.codigoConfirmacionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CodigoRespuesta() As String
        Get
            Return Me.codigoRespuestaField
        End Get
        Set
            Me.codigoRespuestaField = value
        End Set
    End Property
    
    ''' <summary>
    ''' By XmlSerializer's Specified-member convention, this element is written only when
    ''' CreditosRestantesSpecified is True. Code that builds an instance by hand must set both
    ''' properties, or the value is silently dropped.
    ''' </summary>
    Public Property CreditosRestantes() As Integer
        Get
            Return Me.creditosRestantesField
        End Get
        Set
            Me.creditosRestantesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML. Example: a response with a CreditosRestantes
    ''' element of 0 yields CreditosRestantes = 0 and this flag True, while a response without the
    ''' element yields 0 and False.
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
    ''' A plain Boolean reads False both when the service reports False and when the element is
    ''' missing, so OperacionExitosaSpecified is what tells the two cases apart.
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
    ''' Same presence rule as CreditosRestantesSpecified; it is set only by the serializer or by the
    ''' caller, never by this class.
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
    
    ''' <summary>
    ''' Carried as text; this class does not decode or check its contents.
    ''' </summary>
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
    ''' Nests a Timbre33 under a Timbre element. The property is Nothing when the element is absent
    ''' or nil, so callers must check it before reading its members.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Timbre() As Timbre33
        Get
            Return Me.timbreField
        End Get
        Set
            Me.timbreField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The serializer escapes a string property as element text, so any markup inside arrives as
    ''' one string, not as child elements.
    ''' </summary>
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
''' Nested record held by RespuestaTFD33.Timbre. Its strings may each be Nothing, and its one
''' value-typed member, FechaTimbrado, relies on its Specified flag to show whether it was sent.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
Public Class Timbre33
    
    Private estadoField As String
    
    ''' <summary>
    ''' Date is a value type, so when the element is missing this holds Date.MinValue, not Nothing.
    ''' </summary>
    Private fechaTimbradoField As Date
    
    ''' <summary>
    ''' True only when a FechaTimbrado element was read, or when a caller sets it so the date is
    ''' written out.
    ''' </summary>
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
    
    ''' <summary>
    ''' Check FechaTimbradoSpecified before trusting this value: without it, a missing date and a
    ''' real date equal to Date.MinValue look the same.
    ''' </summary>
    Public Property FechaTimbrado() As Date
        Get
            Return Me.fechaTimbradoField
        End Get
        Set
            Me.fechaTimbradoField = value
        End Set
    End Property
    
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
    
    ''' <summary>
    ''' Held as an opaque string; nothing here parses or verifies it.
    ''' </summary>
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
    
    ''' <summary>
    ''' Plain string with no format check, so comparing it with a UUID from another response is an
    ''' ordinal string comparison unless the caller normalises case.
    ''' </summary>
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
''' One row of RespuestaReporte.ListaComprobantes. It shares Estado, FechaTimbrado and UUID with
''' Timbre33 but is a separate type with NoFila and two RFC fields. The two types cannot be assigned
''' to each other; a caller who needs one from the other must copy the fields.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
Public Class RegistroTimbre
    
    Private estadoField As String
    
    Private fechaTimbradoField As Date
    
    Private fechaTimbradoFieldSpecified As Boolean
    
    ''' <summary>
    ''' Integer defaulting to 0 when absent; noFilaFieldSpecified records whether a row number was
    ''' actually sent.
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
    
    ''' <summary>
    ''' Same Date.MinValue default as Timbre33.FechaTimbrado when the element is missing; pair it
    ''' with FechaTimbradoSpecified.
    ''' </summary>
    Public Property FechaTimbrado() As Date
        Get
            Return Me.fechaTimbradoField
        End Get
        Set
            Me.fechaTimbradoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FechaTimbradoSpecified() As Boolean
        Get
            Return Me.fechaTimbradoFieldSpecified
        End Get
        Set
            Me.fechaTimbradoFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written only when NoFilaSpecified is True. A row whose flag is False reads 0 here, so do not
    ''' use this value to order rows unless the flag is set.
    ''' </summary>
    Public Property NoFila() As Integer
        Get
            Return Me.noFilaField
        End Get
        Set
            Me.noFilaField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NoFilaSpecified() As Boolean
        Get
            Return Me.noFilaFieldSpecified
        End Get
        Set
            Me.noFilaFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' The two RFC strings are independent; the class does not check either against the other or
    ''' against any format.
    ''' </summary>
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
''' Report response: an array of RegistroTimbre rows plus a period total and the usual success and
''' error members. The total and the array are separate elements, and nothing here keeps them
''' consistent.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
Public Class RespuestaReporte
    
    ''' <summary>
    ''' Array field that stays Nothing until the serializer reads a ListaComprobantes element or a
    ''' caller assigns one.
    ''' </summary>
    Private listaComprobantesField() As RegistroTimbre
    
    Private mensajeErrorField As String
    
    Private operacionExitosaField As Boolean
    
    Private operacionExitosaFieldSpecified As Boolean
    
    Private totalComprobantesPeriodoField As Integer
    
    Private totalComprobantesPeriodoFieldSpecified As Boolean
    
    ''' <summary>
    ''' XmlArray wraps the rows in one ListaComprobantes element with a child element per
    ''' RegistroTimbre. IsNullable turns a Nothing array into a nil element. Callers should handle
    ''' both Nothing and a zero-length array before indexing.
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
    
    ''' <summary>
    ''' Free-text message from the service; it is not cleared or set based on OperacionExitosa.
    ''' </summary>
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
    
    ''' <summary>
    ''' Taken from its own element, not computed. Example: a response with TotalComprobantesPeriodo
    ''' 250 may still carry a ListaComprobantes of 50 rows, so do not use this number to bound a
    ''' loop over the array.
    ''' </summary>
    Public Property TotalComprobantesPeriodo() As Integer
        Get
            Return Me.totalComprobantesPeriodoField
        End Get
        Set
            Me.totalComprobantesPeriodoField = value
        End Set
    End Property
    
    ''' <summary>
    ''' When False, TotalComprobantesPeriodo reads 0 because the element was absent, not because the
    ''' period was empty.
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
''' One package entry inside RespuestaCreditos.Paquetes. All seven value-typed members have a
''' Specified flag. Both dates are Nullable(Of Date), unlike the plain Date fields elsewhere in this
''' file, so they can hold Nothing as well as carry a presence flag.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
Public Class DetallesPaqueteCreditos
    
    Private enUsoField As Boolean
    
    Private enUsoFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nullable(Of Date) lets a nil FechaActivacion element be held as Nothing instead of being
    ''' forced to Date.MinValue.
    ''' </summary>
    Private fechaActivacionField As Global.System.Nullable(Of Date)
    
    ''' <summary>
    ''' Tracks whether a FechaActivacion element was present; it is separate from whether the date
    ''' itself has a value.
    ''' </summary>
    Private fechaActivacionFieldSpecified As Boolean
    
    Private fechaVencimientoField As Global.System.Nullable(Of Date)
    
    Private fechaVencimientoFieldSpecified As Boolean
    
    Private paqueteField As String
    
    Private timbresField As Integer
    
    Private timbresFieldSpecified As Boolean
    
    Private timbresRestantesField As Integer
    
    Private timbresRestantesFieldSpecified As Boolean
    
    Private timbresUsadosField As Integer
    
    Private timbresUsadosFieldSpecified As Boolean
    
    Private vigenteField As Boolean
    
    Private vigenteFieldSpecified As Boolean
    
    ''' <summary>
    ''' False both when sent as False and when missing; EnUsoSpecified distinguishes them.
    ''' </summary>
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
    
    ''' <summary>
    ''' IsNullable with a Nullable(Of Date) means a Nothing value can go out as a nil element.
    ''' Reading code should test HasValue before using .Value, which throws
    ''' InvalidOperationException when empty.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FechaActivacion() As Global.System.Nullable(Of Date)
        Get
            Return Me.fechaActivacionField
        End Get
        Set
            Me.fechaActivacionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FechaActivacionSpecified() As Boolean
        Get
            Return Me.fechaActivacionFieldSpecified
        End Get
        Set
            Me.fechaActivacionFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same handling as FechaActivacion: HasValue must be checked before use, and
    ''' FechaVencimientoSpecified tells whether the element was sent at all.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FechaVencimiento() As Global.System.Nullable(Of Date)
        Get
            Return Me.fechaVencimientoField
        End Get
        Set
            Me.fechaVencimientoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FechaVencimientoSpecified() As Boolean
        Get
            Return Me.fechaVencimientoFieldSpecified
        End Get
        Set
            Me.fechaVencimientoFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Opaque package label; nothing in this class interprets it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Paquete() As String
        Get
            Return Me.paqueteField
        End Get
        Set
            Me.paqueteField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Timbres, TimbresRestantes and TimbresUsados are stored as received. The class does not
    ''' derive one from the others, so a caller expecting Timbres = TimbresRestantes + TimbresUsados
    ''' must check it for itself.
    ''' </summary>
    Public Property Timbres() As Integer
        Get
            Return Me.timbresField
        End Get
        Set
            Me.timbresField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TimbresSpecified() As Boolean
        Get
            Return Me.timbresFieldSpecified
        End Get
        Set
            Me.timbresFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Reads 0 when absent; check TimbresRestantesSpecified before treating 0 as an exhausted
    ''' package.
    ''' </summary>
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
    
    ''' <summary>
    ''' Same presence rule as the other counters: the value is meaningful only when
    ''' TimbresUsadosSpecified is True.
    ''' </summary>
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
    
    ''' <summary>
    ''' EnUso and Vigente are independent flags; this class does not enforce any combination of
    ''' them.
    ''' </summary>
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
''' Credits response: the success and error members plus an array of DetallesPaqueteCreditos. Unlike
''' RespuestaTFD33, it carries no CreditosRestantes total, so a remaining count must come from the
''' package entries.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
Public Class RespuestaCreditos
    
    Private mensajeErrorField As String
    
    Private operacionExitosaField As Boolean
    
    Private operacionExitosaFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nothing until the serializer reads a Paquetes element or a caller assigns an array.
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
    ''' Serialized as a Paquetes wrapper with one child per package. A nil or absent wrapper leaves
    ''' Nothing, so guard before iterating.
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
''' Status response with string members plus OperacionExitosa. It shares the Referencia member name
''' with RespuestaCancelacionAsincrona, but nothing in either class links the two objects.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
Public Class RespuestaEstatusCancelacionAsincrona
    
    ''' <summary>
    ''' Estatus is a free string with no enumeration here, so callers compare it against whatever
    ''' literal values the service returns.
    ''' </summary>
    Private estatusField As String
    
    Private mensajeErrorField As String
    
    Private operacionExitosaField As Boolean
    
    Private operacionExitosaFieldSpecified As Boolean
    
    Private referenciaField As String
    
    Private xMLAcuseField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Estatus() As String
        Get
            Return Me.estatusField
        End Get
        Set
            Me.estatusField = value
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
    
    ''' <summary>
    ''' False both when reported as False and when the element is missing; read it together with
    ''' OperacionExitosaSpecified.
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
    ''' Plain string with no format rules in this class.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Referencia() As String
        Get
            Return Me.referenciaField
        End Get
        Set
            Me.referenciaField = value
        End Set
    End Property
    
    ''' <summary>
    ''' An XML document carried as escaped text; callers who need its structure must parse the
    ''' string themselves.
    ''' </summary>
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
''' Response carrying a Referencia string and an array of DetalleCancelacion entries, besides the
''' success and error members. It has no XMLAcuse member, unlike RespuestaCancelacion and
''' RespuestaEstatusCancelacionAsincrona.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
Public Class RespuestaCancelacionAsincrona
    
    Private detallesCancelacionField() As DetalleCancelacion
    
    Private mensajeErrorField As String
    
    Private operacionExitosaField As Boolean
    
    Private operacionExitosaFieldSpecified As Boolean
    
    Private referenciaField As String
    
    ''' <summary>
    ''' Nullable wrapped array; each DetalleCancelacion child becomes one element, and a Nothing
    ''' array is written as nil.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Referencia() As String
        Get
            Return Me.referenciaField
        End Get
        Set
            Me.referenciaField = value
        End Set
    End Property
End Class

''' <summary>
''' One per-UUID outcome used by both cancellation responses. It has only string members, so it
''' needs no Specified flags: a missing or nil element simply leaves Nothing.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
Public Class DetalleCancelacion
    
    Private codigoResultadoField As String
    
    Private mensajeResultadoField As String
    
    Private uUIDField As String
    
    ''' <summary>
    ''' A code string, not a number, so compare it as text; leading zeros or spacing are kept
    ''' exactly as received.
    ''' </summary>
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
''' Response carrying DetallesCancelacion, two error strings and an XMLAcuse string. The element
''' names it shares with RespuestaCancelacionAsincrona do not make the two types interchangeable.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
Public Class RespuestaCancelacion
    
    ''' <summary>
    ''' Same array field shape as in RespuestaCancelacionAsincrona; it starts as Nothing.
    ''' </summary>
    Private detallesCancelacionField() As DetalleCancelacion
    
    Private mensajeErrorField As String
    
    Private mensajeErrorDetalladoField As String
    
    Private operacionExitosaField As Boolean
    
    Private operacionExitosaFieldSpecified As Boolean
    
    Private xMLAcuseField As String
    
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
    
    ''' <summary>
    ''' Second error string kept next to MensajeError; the two are set independently, and either may
    ''' be Nothing.
    ''' </summary>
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
    ''' Escaped XML text like XMLAcuse in RespuestaEstatusCancelacionAsincrona; it is never parsed
    ''' here.
    ''' </summary>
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
''' Completion arguments for TimbrarCFDI. Because the constructor is Friend, only code in this
''' assembly can create them. The base AsyncCompletedEventArgs exposes Error, Cancelled and
''' UserState, and Result reads the first result element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class TimbrarCFDICompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Return values of the finished call; Result reads only index 0.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' exception, cancelled and userState go to the base class, which exposes them as Error,
    ''' Cancelled and UserState; the array is kept as is, without copying.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RespuestaTFD33
        Get
            ' RaiseExceptionIfNecessary throws InvalidOperationException if the call was
            ' cancelled, or a TargetInvocationException wrapping Error if it failed. This must run
            ' before the array is read, because a failed call's results cannot be relied on.
            Me.RaiseExceptionIfNecessary
            ' Under Option Strict the cast is explicit. An element of another type throws
            ' InvalidCastException, while Nothing passes through as Nothing.
            Return CType(Me.results(0),RespuestaTFD33)
        End Get
    End Property
End Class

''' <summary>
''' Same pattern for CancelarCFDI, except that Result is a RespuestaCancelacion.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CancelarCFDICompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RespuestaCancelacion
        Get
            ' Reading Result after a failure or cancellation rethrows; handlers should test
            ' e.Error and e.Cancelled first.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RespuestaCancelacion)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments whose Result is a RespuestaCancelacionAsincrona.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CancelacionAsincronaCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RespuestaCancelacionAsincrona
        Get
            ' The same throw-before-read rule applies; the Referencia value is only available
            ' after a successful call.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RespuestaCancelacionAsincrona)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments whose Result is a RespuestaEstatusCancelacionAsincrona.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class EstatusCancelacionAsincronaCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RespuestaEstatusCancelacionAsincrona
        Get
            Me.RaiseExceptionIfNecessary
            ' results(0) must hold a RespuestaEstatusCancelacionAsincrona or Nothing, or the cast
            ' throws.
            Return CType(Me.results(0),RespuestaEstatusCancelacionAsincrona)
        End Get
    End Property
End Class

''' <summary>
''' Result is RespuestaTFD33, the same type TimbrarCFDI returns, so handlers read whichever members
''' this operation fills.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ObtenerPDFCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RespuestaTFD33
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RespuestaTFD33)
        End Get
    End Property
End Class

''' <summary>
''' Completion arguments whose Result is also a RespuestaTFD33.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ObtenerAcuseEnvioCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RespuestaTFD33
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RespuestaTFD33)
        End Get
    End Property
End Class

''' <summary>
''' Same shape again with a RespuestaTFD33 result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ObtenerAcuseCancelacionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RespuestaTFD33
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RespuestaTFD33)
        End Get
    End Property
End Class

''' <summary>
''' Returns a RespuestaTFD33 as well, so success is read from OperacionExitosa and its Specified
''' flag, like the other operations.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CambiarPasswordCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RespuestaTFD33
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RespuestaTFD33)
        End Get
    End Property
End Class

''' <summary>
''' RespuestaTFD33 result; the nested Timbre may still be Nothing after a successful call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ConsultarComplementoTimbreCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RespuestaTFD33
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RespuestaTFD33)
        End Get
    End Property
End Class

''' <summary>
''' RespuestaTFD33 result, read through the same RaiseExceptionIfNecessary-then-cast sequence.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ConsultarTimbrePorReferenciaCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RespuestaTFD33
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RespuestaTFD33)
        End Get
    End Property
End Class

''' <summary>
''' Result is a RespuestaCreditos, whose Paquetes array may be Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ConsultarCreditosCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RespuestaCreditos
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RespuestaCreditos)
        End Get
    End Property
End Class

''' <summary>
''' Result is a RespuestaReporte; check ListaComprobantes for Nothing before iterating.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ConsultarComprobantesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As RespuestaReporte
        Get
            ' A handler that catches the exception thrown here still gets no report; it should
            ' branch on e.Error instead of relying on the throw.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),RespuestaReporte)
        End Get
    End Property
End Class

''' <summary>
''' Handlers of WSCFDI33's asynchronous calls, typed with the event args above.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020")>  _
Public Delegate Sub TimbrarCFDICompletedEventHandler(ByVal sender As Object, ByVal e As TimbrarCFDICompletedEventArgs)

''' <summary>
''' Handler shape for CancelarCFDI completion; e.Result is a RespuestaCancelacion.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020")>  _
Public Delegate Sub CancelarCFDICompletedEventHandler(ByVal sender As Object, ByVal e As CancelarCFDICompletedEventArgs)

''' <summary>
''' Handler shape whose e.Result is a RespuestaCancelacionAsincrona.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020")>  _
Public Delegate Sub CancelacionAsincronaCompletedEventHandler(ByVal sender As Object, ByVal e As CancelacionAsincronaCompletedEventArgs)

''' <summary>
''' Handler shape whose e.Result is a RespuestaEstatusCancelacionAsincrona.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020")>  _
Public Delegate Sub EstatusCancelacionAsincronaCompletedEventHandler(ByVal sender As Object, ByVal e As EstatusCancelacionAsincronaCompletedEventArgs)

''' <summary>
''' Handler shape whose e.Result is a RespuestaTFD33.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020")>  _
Public Delegate Sub ObtenerPDFCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerPDFCompletedEventArgs)

''' <summary>
''' Handler shape whose e.Result is a RespuestaTFD33.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020")>  _
Public Delegate Sub ObtenerAcuseEnvioCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerAcuseEnvioCompletedEventArgs)

''' <summary>
''' Handler shape whose e.Result is a RespuestaTFD33.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020")>  _
Public Delegate Sub ObtenerAcuseCancelacionCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerAcuseCancelacionCompletedEventArgs)

''' <summary>
''' Handler shape whose e.Result is a RespuestaTFD33.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020")>  _
Public Delegate Sub CambiarPasswordCompletedEventHandler(ByVal sender As Object, ByVal e As CambiarPasswordCompletedEventArgs)

''' <summary>
''' Handler shape whose e.Result is a RespuestaTFD33.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020")>  _
Public Delegate Sub ConsultarComplementoTimbreCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultarComplementoTimbreCompletedEventArgs)

''' <summary>
''' Handler shape whose e.Result is a RespuestaTFD33.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020")>  _
Public Delegate Sub ConsultarTimbrePorReferenciaCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultarTimbrePorReferenciaCompletedEventArgs)

''' <summary>
''' Handler shape whose e.Result is a RespuestaCreditos.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020")>  _
Public Delegate Sub ConsultarCreditosCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultarCreditosCompletedEventArgs)

''' <summary>
''' Handler shape whose e.Result is a RespuestaReporte; as with the others, reading e.Result throws
''' when e.Error is set or e.Cancelled is True.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020")>  _
Public Delegate Sub ConsultarComprobantesCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultarComprobantesCompletedEventArgs)
