' Holds the XML-serializable message types and the asynchronous-completion types for a SOAP
' stamping and cancellation service, each bound to the XML namespace given in its XmlType
' attribute. The response classes are plain property bags over private fields, and some nest
' inside others: Timbre33 inside RespuestaTFD33, RegistroTimbre arrays inside RespuestaReporte,
' DetallesPaqueteCreditos arrays inside RespuestaCreditos, and DetalleCancelacion arrays inside
' both cancellation responses. Most value-typed members are paired with an XmlIgnore'd Specified
' flag, which XmlSerializer reads when writing and sets when reading, so a value that was sent can
' be told from one that is missing. Each CompletedEventArgs class keeps the results array of one
' asynchronous call and hands back its first element, cast to the matching response type, only
' after checking for an error or cancellation. The delegates give the handlers of those
' completions their typed signatures.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WSCFDI33Prod

    ''' <summary>
    ''' Seven of the completion classes below return this same response shape: stamping, PDF, both
    ''' receipts, password change and both stamp queries. A reader should therefore not expect every
    ''' property to be filled after a given call. Serializable allows formatter-based serialization,
    ''' DebuggerStepThrough makes the debugger step over these accessors, and
    ''' DesignerCategory("code") keeps the IDE from opening the class in a designer. String and
    ''' object elements carry IsNullable:=true, so XmlSerializer writes a Nothing value as an
    ''' xsi:nil element instead of leaving it out.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
    Public Class RespuestaTFD33

        ''' <summary>
        ''' Backs CodigoConfirmacion. Like every field here, it is written only through its property
        ''' setter or by XmlSerializer during deserialization.
        ''' </summary>
        Private codigoConfirmacionField As String

        Private codigoRespuestaField As String

        ''' <summary>
        ''' Integer defaults to 0, so after deserialization a 0 here can mean either a reported zero
        ''' or a missing element. Only creditosRestantesFieldSpecified tells the two apart.
        ''' </summary>
        Private creditosRestantesField As Integer

        ''' <summary>
        ''' XmlSerializer sets this True when it reads a CreditosRestantes element. When writing, it
        ''' emits that element only while this is True.
        ''' </summary>
        Private creditosRestantesFieldSpecified As Boolean

        Private mensajeErrorField As String

        Private mensajeErrorDetalladoField As String

        ''' <summary>
        ''' False is both the default and a real answer. A reply body without this element therefore
        ''' reads as OperacionExitosa = False with OperacionExitosaSpecified = False, which is easy
        ''' to mistake for a reported failure.
        ''' </summary>
        Private operacionExitosaField As Boolean

        Private operacionExitosaFieldSpecified As Boolean

        Private pDFResultadoField As String

        ''' <summary>
        ''' Holds the nested Timbre33. It stays Nothing when the element is absent or sent as
        ''' xsi:nil, so callers must test it before reading UUID, the seals or FechaTimbrado through
        ''' it.
        ''' </summary>
        Private timbreField As Timbre33

        Private xMLResultadoField As String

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
        ''' This property has no XmlElement attribute, so its element takes the property name, and
        ''' it cannot be written as nil because Integer is not nullable. Whether it is written at
        ''' all depends on CreditosRestantesSpecified. For example, setting CreditosRestantes = 5
        ''' alone writes nothing; CreditosRestantesSpecified must also be set True.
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
        ''' XmlIgnore keeps this flag out of the XML itself. XmlSerializer finds it through the name
        ''' pattern member-plus-Specified and uses it only to decide whether CreditosRestantes is
        ''' present.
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

        ''' <summary>
        ''' Held apart from MensajeError. Nothing in this class fills one from the other, so a
        ''' reader wanting the fullest text must look at both and allow either to be Nothing.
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

        ''' <summary>
        ''' To tell a real False from a missing element, read OperacionExitosaSpecified first.
        ''' Specified = True with False is a reported failure; Specified = False means no value
        ''' arrived.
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
        ''' Kept as text. This class neither decodes nor validates it, so any conversion to bytes
        ''' belongs to the caller.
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
        ''' Stored as an unparsed string. Any XML handling of the stamped document happens outside
        ''' these types.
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
    ''' Holds the stamp details nested in RespuestaTFD33.Timbre. It has Estado, FechaTimbrado and
    ''' UUID in common with RegistroTimbre, but the two classes share no base type. A change to one
    ''' of those members must be repeated in the other class if the two are to stay alike.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
    Public Class Timbre33

        Private estadoField As String

        ''' <summary>
        ''' Date is a value type whose default is 1/1/0001 12:00:00 AM, and that is what a reader
        ''' sees when the element is missing. FechaTimbradoSpecified is the only way to tell that
        ''' default from a real timestamp.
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

        ''' <summary>
        ''' XmlSerializer writes and parses this in xs:dateTime text form. The Kind of the stored
        ''' Date affects whether a time-zone offset appears in the output.
        ''' </summary>
        Public Property FechaTimbrado() As Date
            Get
                Return Me.fechaTimbradoField
            End Get
            Set
                Me.fechaTimbradoField = value
            End Set
        End Property

        ''' <summary>
        ''' A caller building a Timbre33 for serialization must set this True, or FechaTimbrado is
        ''' dropped from the XML even when it holds a real date.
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

        ''' <summary>
        ''' Kept as a plain string with no format check. Comparisons against other UUID values in
        ''' these types are ordinary string comparisons, so case and braces matter.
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
    ''' Represents one row of the list carried by RespuestaReporte.ListaComprobantes. It is built
    ''' only by XmlSerializer or by the caller; no method here fills or checks it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
    Public Class RegistroTimbre

        Private estadoField As String

        Private fechaTimbradoField As Date

        Private fechaTimbradoFieldSpecified As Boolean

        ''' <summary>
        ''' Defaults to 0 when the element is absent. Rows stay in the order they appear in the
        ''' array, and nothing here sorts or renumbers them by this value.
        ''' </summary>
        Private noFilaField As Integer

        ''' <summary>
        ''' Lets a reader tell a row numbered 0 from a row that carried no number at all.
        ''' </summary>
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
        ''' Like the other Integer members, this is written only when NoFilaSpecified is True.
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
        ''' RFCEmisor and RFCReceptor are free strings here, with no length or pattern check applied
        ''' by this class.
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
    ''' This is the result of the comprobantes query, read through
    ''' ConsultarComprobantesCompletedEventArgs.Result. OperacionExitosa and
    ''' TotalComprobantesPeriodo both have Specified flags, but ListaComprobantes and MensajeError
    ''' do not.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
    Public Class RespuestaReporte

        ''' <summary>
        ''' Stays Nothing when the wrapper element is absent or nil, and becomes a zero-length array
        ''' when the wrapper is empty. Code should handle both cases before indexing or taking
        ''' Length.
        ''' </summary>
        Private listaComprobantesField() As RegistroTimbre

        Private mensajeErrorField As String

        Private operacionExitosaField As Boolean

        Private operacionExitosaFieldSpecified As Boolean

        ''' <summary>
        ''' Stored separately from ListaComprobantes, and no code here checks it against the array
        ''' length. For example, a total of 250 alongside a 50-element list is accepted as is.
        ''' </summary>
        Private totalComprobantesPeriodoField As Integer

        Private totalComprobantesPeriodoFieldSpecified As Boolean

        ''' <summary>
        ''' XmlArray with IsNullable:=true writes a Nothing list as a nil wrapper element. Each item
        ''' is written as a child element named after RegistroTimbre, because no XmlArrayItem
        ''' attribute overrides that name.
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

        ''' <summary>
        ''' Written only when TotalComprobantesPeriodoSpecified is True, and read back as 0 when
        ''' absent, so check the flag before treating 0 as an empty period.
        ''' </summary>
        Public Property TotalComprobantesPeriodo() As Integer
            Get
                Return Me.totalComprobantesPeriodoField
            End Get
            Set
                Me.totalComprobantesPeriodoField = value
            End Set
        End Property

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
    ''' Describes one credit package in RespuestaCreditos.Paquetes. Every value-typed member,
    ''' including the two Date? members, has its own Specified flag, so presence is tracked
    ''' separately for each member.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
    Public Class DetallesPaqueteCreditos

        Private enUsoField As Boolean

        Private enUsoFieldSpecified As Boolean

        ''' <summary>
        ''' Two different absence signals meet here. Specified = False means the element did not
        ''' appear, while Specified = True with Nothing means it was sent as xsi:nil.
        ''' </summary>
        Private fechaActivacionField As Date?

        Private fechaActivacionFieldSpecified As Boolean

        Private fechaVencimientoField As Date?

        Private fechaVencimientoFieldSpecified As Boolean

        Private paqueteField As String

        ''' <summary>
        ''' Timbres, TimbresRestantes and TimbresUsados are stored independently. The class does not
        ''' enforce that, for example, Timbres 100 equals TimbresUsados 30 plus TimbresRestantes 70,
        ''' so a mismatch passes through unchanged.
        ''' </summary>
        Private timbresField As Integer

        Private timbresFieldSpecified As Boolean

        Private timbresRestantesField As Integer

        Private timbresRestantesFieldSpecified As Boolean

        Private timbresUsadosField As Integer

        Private timbresUsadosFieldSpecified As Boolean

        ''' <summary>
        ''' Vigente and EnUso are separate flags, and this class sets neither from the dates or the
        ''' counts.
        ''' </summary>
        Private vigenteField As Boolean

        Private vigenteFieldSpecified As Boolean

        ''' <summary>
        ''' Reads as False both when the package is reported not in use and when the element is
        ''' missing. EnUsoSpecified separates the two.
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
        ''' Both IsNullable and the Specified flag apply here. With FechaActivacionSpecified False
        ''' the element is left out; with it True and the value Nothing, a nil element is written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property FechaActivacion() As Date?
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
        ''' In Visual Basic, a comparison such as FechaVencimiento &lt; Now gives Nothing when the
        ''' value is Nothing, and an If treats that as False. A missing expiry therefore silently
        ''' reads as not expired unless HasValue is tested first.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property FechaVencimiento() As Date?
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
        ''' Like the other counts, a 0 here is ambiguous until TimbresRestantesSpecified is checked.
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
    ''' This is the result of the credits query, read through
    ''' ConsultarCreditosCompletedEventArgs.Result. Only OperacionExitosa has a Specified flag;
    ''' MensajeError and Paquetes rely on Nothing to show absence.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
    Public Class RespuestaCreditos

        Private mensajeErrorField As String

        Private operacionExitosaField As Boolean

        Private operacionExitosaFieldSpecified As Boolean

        ''' <summary>
        ''' As with the other arrays, this can be Nothing or zero-length, and callers iterating it
        ''' should expect either.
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
        ''' Each package is written as a child element named after DetallesPaqueteCreditos, inside a
        ''' wrapper that can be nil.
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
    ''' This is the status reply read through EstatusCancelacionAsincronaCompletedEventArgs.Result.
    ''' Estatus is kept as free text, with no enumeration or value check applied.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
    Public Class RespuestaEstatusCancelacionAsincrona

        Private estatusField As String

        Private mensajeErrorField As String

        Private operacionExitosaField As Boolean

        Private operacionExitosaFieldSpecified As Boolean

        ''' <summary>
        ''' A field of this name also exists in RespuestaCancelacionAsincrona, but no code in these
        ''' classes copies or compares one to the other.
        ''' </summary>
        Private referenciaField As String

        ''' <summary>
        ''' Held as a raw string. Nothing here parses it or checks it against Estatus.
        ''' </summary>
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
    ''' Carries a Referencia and per-UUID DetalleCancelacion entries. Unlike RespuestaCancelacion,
    ''' it has no XMLAcuse and no MensajeErrorDetallado.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
    Public Class RespuestaCancelacionAsincrona

        ''' <summary>
        ''' Can be Nothing or an empty array even when OperacionExitosa is True, since nothing here
        ''' ties the two together.
        ''' </summary>
        Private detallesCancelacionField() As DetalleCancelacion

        Private mensajeErrorField As String

        Private operacionExitosaField As Boolean

        Private operacionExitosaFieldSpecified As Boolean

        Private referenciaField As String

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
    ''' Records the outcome for one UUID in a cancellation response. CodigoResultado and
    ''' MensajeResultado are plain strings, so mapping codes to meanings is left entirely to the
    ''' caller.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
    Public Class DetalleCancelacion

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
    ''' This is the result read through CancelarCFDICompletedEventArgs.Result. It combines per-UUID
    ''' DetallesCancelacion with XMLAcuse and both error-message fields.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
    Public Class RespuestaCancelacion

        ''' <summary>
        ''' Each entry pairs a UUID with its own result, so one response can hold mixed outcomes.
        ''' Read each DetalleCancelacion rather than only OperacionExitosa.
        ''' </summary>
        Private detallesCancelacionField() As DetalleCancelacion

        Private mensajeErrorField As String

        Private mensajeErrorDetalladoField As String

        Private operacionExitosaField As Boolean

        Private operacionExitosaFieldSpecified As Boolean

        ''' <summary>
        ''' Stored unparsed, like the other XML-bearing strings in these types.
        ''' </summary>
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
    ''' Every completion class below follows this shape. The constructor is Friend, so only code in
    ''' this assembly creates instances, and Result reaches the stored array only after
    ''' RaiseExceptionIfNecessary has run.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TimbrarCFDICompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Holds the object array from the asynchronous call. Only index 0 is ever read, through
        ''' Result, and no other member exposes the array.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Passes exception, cancelled and userState to AsyncCompletedEventArgs, which exposes them
        ''' as Error, Cancelled and UserState. The results array is stored without inspection, so a
        ''' Nothing or empty array fails only later, when Result is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaTFD33
            Get
                ' Throws a TargetInvocationException wrapping Error when an error was recorded, or
                ' an InvalidOperationException when the call was cancelled. A handler should check
                ' e.Error and e.Cancelled before it touches Result.
                Me.RaiseExceptionIfNecessary
                ' CType throws InvalidCastException when element 0 is some other type, and returns
                ' Nothing when that element is Nothing. A Nothing array raises
                ' NullReferenceException, and an empty one raises IndexOutOfRangeException.
                Return CType(Me.results(0),RespuestaTFD33)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same pattern as TimbrarCFDICompletedEventArgs, but Result is cast to RespuestaCancelacion,
    ''' the type that carries XMLAcuse and DetallesCancelacion.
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
                ' Reading Result after a failed or cancelled call throws here, so it is never safe
                ' to call unconditionally inside a handler.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RespuestaCancelacion)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result is cast to RespuestaCancelacionAsincrona, which carries a Referencia instead of an
    ''' XMLAcuse.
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
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RespuestaCancelacionAsincrona)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result is cast to RespuestaEstatusCancelacionAsincrona, the only response type here with an
    ''' Estatus member.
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
                Return CType(Me.results(0),RespuestaEstatusCancelacionAsincrona)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result uses the shared RespuestaTFD33 type rather than a type of its own, so the handler
    ''' picks the members it needs and should allow the others to be Nothing.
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
    ''' Also returns RespuestaTFD33. Only the cast target and the class name set it apart from the
    ''' other completion classes built on that type.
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
    ''' Same RespuestaTFD33 result as ObtenerAcuseEnvioCompletedEventArgs. Swapping the two classes
    ''' by mistake would still compile and cast without error.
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
    ''' Even this completion returns the full RespuestaTFD33 shape, so OperacionExitosa and
    ''' MensajeError are the members to check for the outcome.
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
    ''' Same structure and cast as the other RespuestaTFD33 completions. Its Timbre member, when
    ''' filled, holds the nested Timbre33.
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
    ''' Another RespuestaTFD33 completion. The cast in Result is the only point where a wrong result
    ''' type would surface, as an InvalidCastException.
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
    ''' Result is cast to RespuestaCreditos, whose Paquetes array may be Nothing or empty.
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
    ''' Result is cast to RespuestaReporte. Its TotalComprobantesPeriodo is not checked against the
    ''' length of ListaComprobantes.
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
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RespuestaReporte)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handlers of this namespace's clients, soapHttpEndpoint and soapHttpEndpointHttps, typed with
    ''' WSCFDI33Prod's event args.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020")>  _
    Public Delegate Sub CancelarCFDICompletedEventHandler(ByVal sender As Object, ByVal e As WSCFDI33Prod.CancelarCFDICompletedEventArgs)

    ''' <summary>
    ''' Handlers of this type receive a CancelacionAsincronaCompletedEventArgs whose Result is a
    ''' RespuestaCancelacionAsincrona.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020")>  _
    Public Delegate Sub CancelacionAsincronaCompletedEventHandler(ByVal sender As Object, ByVal e As WSCFDI33Prod.CancelacionAsincronaCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020")>  _
    Public Delegate Sub CambiarPasswordCompletedEventHandler(ByVal sender As Object, ByVal e As WSCFDI33Prod.CambiarPasswordCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020")>  _
    Public Delegate Sub ConsultarComplementoTimbreCompletedEventHandler(ByVal sender As Object, ByVal e As WSCFDI33Prod.ConsultarComplementoTimbreCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020")>  _
    Public Delegate Sub ConsultarComprobantesCompletedEventHandler(ByVal sender As Object, ByVal e As WSCFDI33Prod.ConsultarComprobantesCompletedEventArgs)

    ''' <summary>
    ''' A handler should read e.Error and e.Cancelled before e.Result, because Result throws in
    ''' either of those cases.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020")>  _
    Public Delegate Sub TimbrarCFDICompletedEventHandler(ByVal sender As Object, ByVal e As WSCFDI33Prod.TimbrarCFDICompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020")>  _
    Public Delegate Sub EstatusCancelacionAsincronaCompletedEventHandler(ByVal sender As Object, ByVal e As WSCFDI33Prod.EstatusCancelacionAsincronaCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020")>  _
    Public Delegate Sub ObtenerPDFCompletedEventHandler(ByVal sender As Object, ByVal e As WSCFDI33Prod.ObtenerPDFCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020")>  _
    Public Delegate Sub ObtenerAcuseEnvioCompletedEventHandler(ByVal sender As Object, ByVal e As WSCFDI33Prod.ObtenerAcuseEnvioCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020")>  _
    Public Delegate Sub ObtenerAcuseCancelacionCompletedEventHandler(ByVal sender As Object, ByVal e As WSCFDI33Prod.ObtenerAcuseCancelacionCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020")>  _
    Public Delegate Sub ConsultarTimbrePorReferenciaCompletedEventHandler(ByVal sender As Object, ByVal e As WSCFDI33Prod.ConsultarTimbrePorReferenciaCompletedEventArgs)

    ''' <summary>
    ''' Handlers of this type get a RespuestaCreditos through e.Result, once the error and
    ''' cancellation checks pass.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.18020")>  _
    Public Delegate Sub ConsultarCreditosCompletedEventHandler(ByVal sender As Object, ByVal e As WSCFDI33Prod.ConsultarCreditosCompletedEventArgs)
End Namespace

''' <summary>
''' Unqualified argument types here resolve against VelneNix and the project's imports, not
''' against WSCFDI33Prod.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.33440")>  _
Public Delegate Sub CancelarRetencionesCompletedEventHandler(ByVal sender As Object, ByVal e As CancelarRetencionesCompletedEventArgs)

''' <summary>
''' This delegate and those after it are declared outside the Namespace WSCFDI33Prod block, so they
''' live in the project's root namespace. Moving them into the block would change their full names
''' for every piece of code that refers to them.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.33440")>  _
Public Delegate Sub CancelarUnaRetencionCompletedEventHandler(ByVal sender As Object, ByVal e As CancelarUnaRetencionCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.33440")>  _
Public Delegate Sub ConsultarComplementoTimbreRetencionCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultarComplementoTimbreRetencionCompletedEventArgs)

''' <summary>
''' Like the handlers inside the namespace block above, each delegate here takes sender as Object
''' and e as its own completion-args type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.33440")>  _
Public Delegate Sub TimbrarRetencionCompletedEventHandler(ByVal sender As Object, ByVal e As TimbrarRetencionCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.33440")>  _
Public Delegate Sub TimbrarRetencionTestCompletedEventHandler(ByVal sender As Object, ByVal e As TimbrarRetencionTestCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.33440")>  _
Public Delegate Sub ObtenerPDFRetencionCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerPDFRetencionCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.33440")>  _
Public Delegate Sub ObtenerAcuseEnvioRetencionCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerAcuseEnvioRetencionCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.33440")>  _
Public Delegate Sub ObtenerAcuseCancelacionRetencionCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerAcuseCancelacionRetencionCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.33440")>  _
Public Delegate Sub ObtenerSeguimientoCancelacionRetencionCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerSeguimientoCancelacionRetencionCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.33440")>  _
Public Delegate Sub ConsultarTimbreRetencionPorReferenciaCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultarTimbreRetencionPorReferenciaCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.33440")>  _
Public Delegate Sub ConsultarCreditosRetencionCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultarCreditosRetencionCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.33440")>  _
Public Delegate Sub ConsultarComprobantesRetencionCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultarComprobantesRetencionCompletedEventArgs)
