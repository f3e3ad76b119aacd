Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsCFDIFEL33
    
    ''' <summary>
    ''' Reply to a stamping call. Each element maps to the property of the same name, in the
    ''' namespace set by XmlType. An element whose name or namespace does not match is skipped
    ''' without an exception, and its property keeps its default. Renaming a property or changing
    ''' the namespace therefore empties it silently.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
    Public Class RespuestaTFD33
        
        Private codigoConfirmacionField As String
        
        ''' <summary>
        ''' Stays Nothing both when the reply has no CodigoConfirmacion element and when the element
        ''' is marked nil, so after reading the two cases look the same.
        ''' </summary>
        Private codigoRespuestaField As String
        
        ''' <summary>
        ''' Read as an xs:int. Text that is not a whole number, or that lies outside the Integer
        ''' range, makes the whole reply fail to deserialize; it does not just leave this field at
        ''' 0.
        ''' </summary>
        Private creditosRestantesField As Integer
        
        ''' <summary>
        ''' Starts False. It turns True only when the serializer reads a CreditosRestantes element
        ''' or a caller sets it, and nothing in the class resets it.
        ''' </summary>
        Private creditosRestantesFieldSpecified As Boolean
        
        ''' <summary>
        ''' Kept apart from mensajeErrorDetalladoField. Either text may be filled while the other is
        ''' Nothing, and the class sets no rule between them.
        ''' </summary>
        Private mensajeErrorField As String
        
        Private mensajeErrorDetalladoField As String
        
        ''' <summary>
        ''' The element text is read as xs:boolean, so "true", "false", "1" and "0" are all
        ''' accepted. Any other text makes the reply fail to deserialize.
        ''' </summary>
        Private operacionExitosaField As Boolean
        
        ''' <summary>
        ''' Paired with OperacionExitosa by name only. If either property is renamed without the
        ''' other, the pairing breaks and the serializer no longer sets or honours this flag.
        ''' </summary>
        Private operacionExitosaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Holds the element text exactly as sent. Nothing in this class decodes or checks it, so
        ''' any turning of it into a file happens in the caller.
        ''' </summary>
        Private pDFResultadoField As String
        
        ''' <summary>
        ''' Filled with a new Timbre33 built from the nested element when the reply carries one.
        ''' That object has its own nil-able strings and its own date flag.
        ''' </summary>
        Private timbreField As Timbre33
        
        ''' <summary>
        ''' A whole document carried as one string. The serializer unescapes its markup on reading,
        ''' and the caller must parse it separately.
        ''' </summary>
        Private xMLResultadoField As String
        
        ''' <summary>
        ''' XmlSerializer writes elements in the order the properties are declared, and they are
        ''' alphabetical here; keep that order when adding a property. IsNullable sends Nothing as
        ''' an element marked xsi:nil instead of leaving it out, and a nil element reads back as
        ''' Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property CodigoConfirmacion() As String
            Get
                ' Hands back the stored reference, so callers see exactly what the serializer left
                ' here, Nothing included.
                Return Me.codigoConfirmacionField
            End Get
            Set
                ' No check runs on assignment. An empty string is written as an empty element,
                ' while Nothing is written as an element marked xsi:nil.
                Me.codigoConfirmacionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Three reading cases differ. With no element this stays Nothing, a nil element also gives
        ''' Nothing, and an element with no text gives an empty string.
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
        
        ''' <summary>
        ''' Integer cannot hold Nothing, so a missing element leaves this at 0. A 0 means no credits
        ''' remain only when CreditosRestantesSpecified is True.
        ''' </summary>
        Public Property CreditosRestantes() As Integer
            Get
                ' Example: a reply whose element holds 25 gives 25 here and True in
                ' CreditosRestantesSpecified. A reply without the element gives 0 and False.
                Return Me.creditosRestantesField
            End Get
            Set
                ' Assigning a value leaves CreditosRestantesSpecified as it was. When this object
                ' is written, set that flag as well, or the value is dropped from the XML.
                Me.creditosRestantesField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlSerializer treats a public Boolean named after a member plus "Specified" as that
        ''' member's presence flag. It sets the flag to True when the element is read. When writing,
        ''' it emits the element only while the flag is True. XmlIgnore keeps the flag itself out of
        ''' the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CreditosRestantesSpecified() As Boolean
            Get
                Return Me.creditosRestantesFieldSpecified
            End Get
            Set
                ' Setting this True when writing forces the CreditosRestantes element out even
                ' while it holds the default 0.
                Me.creditosRestantesFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Read independently of OperacionExitosa. Nothing here ties a message being present to a
        ''' False flag, so check both.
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
        
        ''' <summary>
        ''' A second error text with its own element. It can hold detail while MensajeError is
        ''' Nothing, or the reverse.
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
        ''' A missing element leaves this False, the same value an explicit failure gives.
        ''' OperacionExitosaSpecified tells an absent result from a reported False.
        ''' </summary>
        Public Property OperacionExitosa() As Boolean
            Get
                ' Example: text 1 reads as True and sets OperacionExitosaSpecified, and text false
                ' reads as False and also sets the flag. No element leaves False with the flag
                ' unset.
                Return Me.operacionExitosaField
            End Get
            Set
                ' When writing, the value reaches the XML only while OperacionExitosaSpecified is
                ' True.
                Me.operacionExitosaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Gate each use of OperacionExitosa with this flag. True here with a False result is a
        ''' reported failure, while False here means the reply never said.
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
        ''' Nothing covers both a missing and a nil element, and an element with no text reads as an
        ''' empty string. Use String.IsNullOrEmpty when both should mean no document.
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
        ''' Nothing when the element is absent or nil. Test it before reading UUID, the dates or the
        ''' seals.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Timbre() As Timbre33
            Get
                ' Returns the same Timbre33 instance on each call, so changing its properties
                ' changes what this reply holds.
                Return Me.timbreField
            End Get
            Set
                ' Accepts Nothing. When written, that becomes a Timbre element marked nil rather
                ' than an absent one.
                Me.timbreField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A second document carried as element text, read the same way as PDFResultado. Nothing,
        ''' an empty string and real content are the three outcomes to handle.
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
    ''' Stamp details carried in RespuestaTFD33.Timbre. Each string may be Nothing, because every
    ''' one is nil-able.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
    Public Class Timbre33
        
        ''' <summary>
        ''' Free text. No list of allowed values is kept here, so compare it against the exact
        ''' strings the reply sends.
        ''' </summary>
        Private estadoField As String
        
        ''' <summary>
        ''' A value-type field that can never be Nothing. That is why presence needs the separate
        ''' FechaTimbradoSpecified flag below.
        ''' </summary>
        Private fechaTimbradoField As Date
        
        Private fechaTimbradoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Kept as a string, so the certificate number text survives exactly as sent, leading zeros
        ''' included.
        ''' </summary>
        Private numeroCertificadoSATField As String
        
        ''' <summary>
        ''' The seal is stored as received. Nothing in this class decodes it or checks it against
        ''' SelloSAT.
        ''' </summary>
        Private selloCFDField As String
        
        Private selloSATField As String
        
        ''' <summary>
        ''' Held as a String, not a Guid, so comparisons are plain text comparisons, case and all,
        ''' unless the caller normalises them.
        ''' </summary>
        Private uUIDField As String
        
        ''' <summary>
        ''' Nothing after reading means the element was absent or nil. An element with no text reads
        ''' as an empty string instead.
        ''' </summary>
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
        ''' Date is a value type. With no element this keeps the default Date, 1 January of year 1,
        ''' and FechaTimbradoSpecified stays False. Do not show that value as a stamping date.
        ''' </summary>
        Public Property FechaTimbrado() As Date
            Get
                ' The element text is read as xs:dateTime. Text that does not parse makes the
                ' whole reply fail, not just this property.
                Return Me.fechaTimbradoField
            End Get
            Set
                ' Assigning a date leaves FechaTimbradoSpecified untouched. When writing, set
                ' both, or the element is omitted.
                Me.fechaTimbradoField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The serializer sets this when it reads a FechaTimbrado element. Gate any display or
        ''' comparison of the date on it.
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
        
        ''' <summary>
        ''' Nil-able text. After reading, Nothing stands for both a missing and a nil element.
        ''' </summary>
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
        ''' The whole seal sits in one string property, with no splitting or length limit applied
        ''' here.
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
        
        ''' <summary>
        ''' Independent of SelloCFD. Both may be Nothing, for example when Timbre33 was built from a
        ''' partly filled element.
        ''' </summary>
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
        ''' The upper-case element name UUID is matched exactly on reading. Any other spelling
        ''' leaves this Nothing without an error.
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
    ''' Issuer tax ID, receiver tax ID and invoice UUID. This is the item type of both lists in
    ''' Relacionados.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
    Public Class UUID
        
        ''' <summary>
        ''' One of three plain strings. The class makes no cross-check between issuer, receiver and
        ''' UUID.
        ''' </summary>
        Private rfcEmisorField As String
        
        Private rfcReceptorField As String
        
        ''' <summary>
        ''' Visual Basic names ignore case, so uuidField, Uuid and the class name UUID differ only
        ''' in spelling to the compiler. The XML element name still takes the property's declared
        ''' casing.
        ''' </summary>
        Private uuidField As String
        
        ''' <summary>
        ''' The element is named RfcEmisor in mixed case. A reply that spells it any other way
        ''' leaves this Nothing and raises no error.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property RfcEmisor() As String
            Get
                Return Me.rfcEmisorField
            End Get
            Set
                Me.rfcEmisorField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Mixed-case RfcReceptor, matched the same exact way as RfcEmisor.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property RfcReceptor() As String
            Get
                Return Me.rfcReceptorField
            End Get
            Set
                Me.rfcReceptorField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element names come from property names, and XML matching is case-sensitive. This
        ''' property reads an element spelled Uuid, unlike the UUID element of Timbre33. The same
        ''' holds for RfcEmisor and RfcReceptor versus RFCEmisor and RFCReceptor in RegistroTimbre,
        ''' so keep each casing as it is.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Uuid() As String
            Get
                Return Me.uuidField
            End Get
            Set
                Me.uuidField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Related-document lookup for the UUID in UuidConsultado, with child and parent lists.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
    Public Class Relacionados
        
        ''' <summary>
        ''' Free-text result of the lookup. This class has no success flag of its own; that sits in
        ''' RespuestaRelacionados.
        ''' </summary>
        Private resultadoField As String
        
        ''' <summary>
        ''' Holds the queried UUID as text. Nothing compares it with the items in the two lists.
        ''' </summary>
        Private uuidConsultadoField As String
        
        ''' <summary>
        ''' On each read the serializer replaces this with a new array built from the wrapper's
        ''' children; it does not append to an existing one.
        ''' </summary>
        Private uuidsRelacionadosHijosField() As UUID
        
        Private uuidsRelacionadosPadresField() As UUID
        
        ''' <summary>
        ''' Nothing when missing or nil, and an empty string when the element has no text.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Resultado() As String
            Get
                Return Me.resultadoField
            End Get
            Set
                Me.resultadoField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nil-able like Resultado. Nothing here does not mean the lists are empty.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property UuidConsultado() As String
            Get
                Return Me.uuidConsultadoField
            End Get
            Set
                Me.uuidConsultadoField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlArray reads a wrapper element whose children are named after the item type, UUID. A
        ''' nil or missing wrapper leaves the property Nothing, so check for Nothing as well as for
        ''' zero length before looping.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)>  _
        Public Property UuidsRelacionadosHijos() As UUID()
            Get
                ' Returns the stored array itself, so writing into its slots changes this object.
                Return Me.uuidsRelacionadosHijosField
            End Get
            Set
                ' An empty array is written as an empty wrapper and Nothing as a wrapper marked
                ' xsi:nil. Reading them back gives a zero-length array and Nothing.
                Me.uuidsRelacionadosHijosField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the same rules as UuidsRelacionadosHijos. The two lists are read independently,
        ''' so one may be Nothing while the other holds items.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)>  _
        Public Property UuidsRelacionadosPadres() As UUID()
            Get
                ' Example: a parent wrapper with two UUID children gives a two-item array here,
                ' even when UuidsRelacionadosHijos came back Nothing.
                Return Me.uuidsRelacionadosPadresField
            End Get
            Set
                Me.uuidsRelacionadosPadresField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply to a related-document query. MensajeError and OperacionExitosa describe the call, and
    ''' Relacionados carries the lookup. No check ties the flag to Relacionados being filled.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
    Public Class RespuestaRelacionados
        
        ''' <summary>
        ''' Starts as Nothing and is replaced only by the serializer or by a caller.
        ''' </summary>
        Private mensajeErrorField As String
        
        ''' <summary>
        ''' A value type, so whether the reply carried it is recorded in
        ''' operacionExitosaFieldSpecified, not in this field.
        ''' </summary>
        Private operacionExitosaField As Boolean
        
        Private operacionExitosaFieldSpecified As Boolean
        
        ''' <summary>
        ''' One nested Relacionados object, not a list. It is Nothing until a Relacionados element
        ''' is read.
        ''' </summary>
        Private relacionadosField As Relacionados
        
        ''' <summary>
        ''' Read independently of OperacionExitosa. The class does not check that a failed call also
        ''' carries a message.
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
        
        ''' <summary>
        ''' No XmlElement attribute here: IsNullable is not allowed on a plain Boolean, so presence
        ''' is tracked by OperacionExitosaSpecified instead.
        ''' </summary>
        Public Property OperacionExitosa() As Boolean
            Get
                ' Example: an element holding true gives True. No element gives False, which must
                ' not be read as a failed lookup unless the flag is set.
                Return Me.operacionExitosaField
            End Get
            Set
                Me.operacionExitosaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Set True by the serializer when the element is read. A caller writing this reply must
        ''' set it for OperacionExitosa to be sent.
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
        ''' Nothing when the element is absent or nil. Check it before dereferencing, and check
        ''' OperacionExitosa and MensajeError with it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Relacionados() As Relacionados
            Get
                ' Same instance on each call. Its lists may be Nothing or arrays as read, so check
                ' every level on the way down.
                Return Me.relacionadosField
            End Get
            Set
                ' Assigning Nothing makes the writer emit a Relacionados element marked nil.
                Me.relacionadosField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Decision for one UUID. Unlike the reply types, this one is written as well as read, so its
    ''' Specified flag decides what is sent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
    Public Class UUIDProcesarRespuesta
        
        ''' <summary>
        ''' Defaults to False, which is also the rejection value. An untouched instance and a
        ''' deliberate rejection look alike until AceptarSpecified is checked.
        ''' </summary>
        Private aceptarField As Boolean
        
        ''' <summary>
        ''' Defaults to False, so a freshly created instance sends no Aceptar element at all.
        ''' </summary>
        Private aceptarFieldSpecified As Boolean
        
        ''' <summary>
        ''' The UUID the decision applies to. Left as Nothing, it is still written, as a nil
        ''' element.
        ''' </summary>
        Private uUIDField As String
        
        ''' <summary>
        ''' Setting Aceptar alone sends nothing. While AceptarSpecified is False, the serializer
        ''' leaves the Aceptar element out entirely, whatever Aceptar holds. Set AceptarSpecified to
        ''' True together with Aceptar, and that includes a rejection, where Aceptar stays False.
        ''' </summary>
        Public Property Aceptar() As Boolean
            Get
                ' Example: Aceptar False with AceptarSpecified True writes an Aceptar element
                ' holding false. With AceptarSpecified False, nothing is written for it.
                Return Me.aceptarField
            End Get
            Set
                Me.aceptarField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The serializer also sets this True whenever it reads an Aceptar element back.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property AceptarSpecified() As Boolean
            Get
                Return Me.aceptarFieldSpecified
            End Get
            Set
                Me.aceptarFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written even when Nothing, because IsNullable is set. It then appears as an element
        ''' marked xsi:nil and is never simply left out.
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
    ''' Outcome for one folio inside RespuestaAceptacionRechazo.Folios. All three values are free
    ''' text that may be Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
    Public Class FolioRespuesta
        
        ''' <summary>
        ''' Status text for one folio. The class ties it neither to Respuesta nor to any fixed list
        ''' of values.
        ''' </summary>
        Private estatusUUIDField As String
        
        ''' <summary>
        ''' Free-text answer for the folio. It may be filled while EstatusUUID is Nothing.
        ''' </summary>
        Private respuestaField As String
        
        Private uUIDField As String
        
        ''' <summary>
        ''' Nothing after reading means the element was absent or nil. An element with no text gives
        ''' an empty string.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property EstatusUUID() As String
            Get
                Return Me.estatusUUIDField
            End Get
            Set
                Me.estatusUUIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Read as plain text and never parsed, so compare it against exact strings.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Respuesta() As String
            Get
                Return Me.respuestaField
            End Get
            Set
                Me.respuestaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Names the folio this row answers. Nothing checks it against the UUIDs that were sent.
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
    ''' Shared reply fields for the two types listed in XmlInclude. Those attributes let the
    ''' serializer resolve an xsi:type naming either derived class when a reply is declared as
    ''' RespuestaBase. Without them, such a reply throws instead of deserializing. When writing, the
    ''' serializer puts these base members before the derived ones.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaAceptacionRechazo)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaPeticionesPendientes))>  _
    Public Class RespuestaBase
        
        ''' <summary>
        ''' These five fields back the members that both derived replies inherit, so a change here
        ''' changes RespuestaAceptacionRechazo and RespuestaPeticionesPendientes together.
        ''' </summary>
        Private codigoRespuestaField As String
        
        Private mensajeErrorField As String
        
        Private mensajeErrorDetalladoField As String
        
        ''' <summary>
        ''' A value type whose presence is kept in operacionExitosaFieldSpecified. The pair must
        ''' change together.
        ''' </summary>
        Private operacionExitosaField As Boolean
        
        Private operacionExitosaFieldSpecified As Boolean
        
        ''' <summary>
        ''' The response code is kept as text and never parsed as a number here, so compare it as a
        ''' string.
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
        
        ''' <summary>
        ''' Inherited by both derived replies. It is Nothing when missing or nil, and an empty
        ''' string when the element has no text.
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
        
        ''' <summary>
        ''' A second error text, independent of MensajeError. Either may be filled alone.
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
        ''' Shared by both derived replies. It is False when the element is missing, so read
        ''' OperacionExitosaSpecified before treating False as a failure.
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
        ''' Read by the serializer under this exact name. Renaming it breaks the link with
        ''' OperacionExitosa for both derived replies.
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
    End Class
    
    ''' <summary>
    ''' Reply to accepting or rejecting cancellations. The success flag, response code and error
    ''' texts come from RespuestaBase.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
    Public Class RespuestaAceptacionRechazo
        Inherits RespuestaBase
        
        ''' <summary>
        ''' A value-type field. A reply without a Fecha element leaves it at the default Date.
        ''' </summary>
        Private fechaField As Date
        
        Private fechaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Per-folio results. The serializer builds a new array on each read.
        ''' </summary>
        Private foliosField() As FolioRespuesta
        
        ''' <summary>
        ''' The element name is RFCReceptor in upper case and is matched exactly.
        ''' </summary>
        Private rFCReceptorField As String
        
        ''' <summary>
        ''' Holds the acknowledgement document as a single string, filled from element text.
        ''' </summary>
        Private xMLAcuseField As String
        
        ''' <summary>
        ''' Keeps the default Date when the element is missing; FechaSpecified is False in that
        ''' case.
        ''' </summary>
        Public Property Fecha() As Date
            Get
                ' The element text is read as xs:dateTime. Text that cannot be parsed fails the
                ' whole reply, not only this member.
                Return Me.fechaField
            End Get
            Set
                ' When writing, Fecha reaches the XML only while FechaSpecified is True.
                Me.fechaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Set True by the serializer on reading a Fecha element. A caller building this reply sets
        ''' it by hand.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property FechaSpecified() As Boolean
            Get
                Return Me.fechaFieldSpecified
            End Get
            Set
                Me.fechaFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing when the wrapper is absent or nil, so check before looping.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)>  _
        Public Property Folios() As FolioRespuesta()
            Get
                ' Items are FolioRespuesta children named after their type. An empty wrapper gives
                ' a zero-length array, not Nothing.
                Return Me.foliosField
            End Get
            Set
                Me.foliosField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing when missing or nil, and an empty string when the element has no text.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property RFCReceptor() As String
            Get
                Return Me.rFCReceptorField
            End Get
            Set
                Me.rFCReceptorField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The acknowledgement XML is carried as element text. Markup arrives escaped on the wire
        ''' and unescaped in this string, so parse it as XML; it is not a child element.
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
    ''' List of UUIDs with pending requests, plus the shared reply fields from RespuestaBase.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
    Public Class RespuestaPeticionesPendientes
        Inherits RespuestaBase
        
        ''' <summary>
        ''' A plain string array with one UUID text per entry. Duplicates and order are kept as
        ''' sent.
        ''' </summary>
        Private uUIDsField() As String
        
        ''' <summary>
        ''' Items are string elements in the serialization arrays namespace, the layout
        ''' DataContractSerializer uses for string lists. Items in any other namespace are skipped,
        ''' so the array would come back with no entries even though the reply listed some.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true),  _
         System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.microsoft.com/2003/10/Serialization/Arrays")>  _
        Public Property UUIDs() As String()
            Get
                ' Example: a wrapper with three string items gives a three-item array, an empty
                ' wrapper gives zero items, and a nil wrapper gives Nothing.
                Return Me.uUIDsField
            End Get
            Set
                ' Writing puts the items in the same namespace, so a list built here is written in
                ' the same layout it reads.
                Me.uUIDsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Tax ID check. Each of the four Boolean results has its own Specified flag, and each reads
    ''' False when its element is missing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
    Public Class RespuestaValidacionRFC
        
        ''' <summary>
        ''' The first of four Boolean fields. None is derived from another, and each has its own
        ''' flag.
        ''' </summary>
        Private canceladoField As Boolean
        
        Private canceladoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Error text for the check. It is independent of the four flags and may be Nothing while
        ''' they are set.
        ''' </summary>
        Private mensajeErrorField As String
        
        ''' <summary>
        ''' The tax ID text as returned. Nothing compares it with the value that was sent.
        ''' </summary>
        Private rFCField As String
        
        Private rFCLocalizadoField As Boolean
        
        Private rFCLocalizadoFieldSpecified As Boolean
        
        Private subcontratacionField As Boolean
        
        Private subcontratacionFieldSpecified As Boolean
        
        ''' <summary>
        ''' Value type, paired with unidadSNCFFieldSpecified for presence.
        ''' </summary>
        Private unidadSNCFField As Boolean
        
        Private unidadSNCFFieldSpecified As Boolean
        
        ''' <summary>
        ''' False with CanceladoSpecified also False means the element was missing. It is not a
        ''' reported answer.
        ''' </summary>
        Public Property Cancelado() As Boolean
            Get
                ' Example: element text true gives True with the flag set. A reply that omits the
                ' element gives False with the flag unset.
                Return Me.canceladoField
            End Get
            Set
                ' When writing, this reaches the XML only with CanceladoSpecified True.
                Me.canceladoField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CanceladoSpecified() As Boolean
            Get
                Return Me.canceladoFieldSpecified
            End Get
            Set
                Me.canceladoFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing when missing or nil. It is read apart from the Boolean results.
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
        
        ''' <summary>
        ''' The element name RFC is upper case and matched exactly, so any other casing leaves this
        ''' Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property RFC() As String
            Get
                Return Me.rFCField
            End Get
            Set
                Me.rFCField = value
            End Set
        End Property
        
        ''' <summary>
        ''' RFCLocalizado False counts as "not found" only when RFCLocalizadoSpecified is True.
        ''' </summary>
        Public Property RFCLocalizado() As Boolean
            Get
                ' Example: text 0 gives False with RFCLocalizadoSpecified True, which is a real
                ' not-found answer. No element gives False with the flag False.
                Return Me.rFCLocalizadoField
            End Get
            Set
                Me.rFCLocalizadoField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property RFCLocalizadoSpecified() As Boolean
            Get
                Return Me.rFCLocalizadoFieldSpecified
            End Get
            Set
                Me.rFCLocalizadoFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads False when missing, like Cancelado. Check SubcontratacionSpecified before treating
        ''' False as an answer.
        ''' </summary>
        Public Property Subcontratacion() As Boolean
            Get
                Return Me.subcontratacionField
            End Get
            Set
                Me.subcontratacionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Set by the serializer only when a Subcontratacion element is present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property SubcontratacionSpecified() As Boolean
            Get
                Return Me.subcontratacionFieldSpecified
            End Get
            Set
                Me.subcontratacionFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' The same presence rule applies: False counts as an answer only while UnidadSNCFSpecified
        ''' is True.
        ''' </summary>
        Public Property UnidadSNCF() As Boolean
            Get
                Return Me.unidadSNCFField
            End Get
            Set
                Me.unidadSNCFField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Must keep this exact name for the serializer to pair it with UnidadSNCF.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property UnidadSNCFSpecified() As Boolean
            Get
                Return Me.unidadSNCFFieldSpecified
            End Get
            Set
                Me.unidadSNCFFieldSpecified = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One row of a stamping report.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
    Public Class RegistroTimbre
        
        ''' <summary>
        ''' Free-text status for the row. No fixed set of values is enforced here.
        ''' </summary>
        Private estadoField As String
        
        ''' <summary>
        ''' A value-type field that holds the default Date until a FechaTimbrado element is read.
        ''' </summary>
        Private fechaTimbradoField As Date
        
        Private fechaTimbradoFieldSpecified As Boolean
        
        ''' <summary>
        ''' The row number as received. The class does not check that it is positive or unique
        ''' within the report.
        ''' </summary>
        Private noFilaField As Integer
        
        Private noFilaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Upper-case RFCEmisor element. The mixed-case RfcEmisor spelling used by the UUID class
        ''' would not match here.
        ''' </summary>
        Private rFCEmisorField As String
        
        Private rFCReceptorField As String
        
        ''' <summary>
        ''' The row's UUID as text, with no format check.
        ''' </summary>
        Private uUIDField As String
        
        ''' <summary>
        ''' Nothing when missing or nil, and an empty string for an element with no text.
        ''' </summary>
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
        ''' Default Date when missing; FechaTimbradoSpecified separates that case from a real date.
        ''' </summary>
        Public Property FechaTimbrado() As Date
            Get
                ' Example: a row holding a valid xs:dateTime gives that value with the flag True.
                ' A row without the element gives the default Date with the flag False.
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
        ''' 0 when the element is missing. NoFilaSpecified tells that apart from a sent 0.
        ''' </summary>
        Public Property NoFila() As Integer
            Get
                ' Example: a row holding 3 gives 3 with NoFilaSpecified True. A row without the
                ' element gives 0 with the flag False.
                Return Me.noFilaField
            End Get
            Set
                ' When writing, the number is sent only while NoFilaSpecified is True.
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
        ''' Nothing when missing or nil, so test before comparing or displaying it.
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
        
        ''' <summary>
        ''' The upper-case UUID element, matched exactly like the one in Timbre33.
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
    ''' Stamping report for a period.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
    Public Class RespuestaReporte
        
        ''' <summary>
        ''' Report rows, each a RegistroTimbre read from a child element named after that type.
        ''' </summary>
        Private listaComprobantesField() As RegistroTimbre
        
        Private mensajeErrorField As String
        
        Private operacionExitosaField As Boolean
        
        Private operacionExitosaFieldSpecified As Boolean
        
        ''' <summary>
        ''' A count the reply sends, never computed from listaComprobantesField.
        ''' </summary>
        Private totalComprobantesPeriodoField As Integer
        
        Private totalComprobantesPeriodoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Nothing when absent or nil. Nothing in this class ties its length to
        ''' TotalComprobantesPeriodo, which is a separate element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)>  _
        Public Property ListaComprobantes() As RegistroTimbre()
            Get
                ' Example: a TotalComprobantesPeriodo of 120 beside a list of 50 rows is read
                ' without complaint, so do not derive one from the other.
                Return Me.listaComprobantesField
            End Get
            Set
                Me.listaComprobantesField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing when missing or nil. It is read apart from OperacionExitosa.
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
        
        ''' <summary>
        ''' Reads False when missing. The Specified flag below tells a reported failure from no
        ''' answer.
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
        ''' Set by the serializer when the element is read, and by a caller when writing.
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
        ''' 0 when missing; check TotalComprobantesPeriodoSpecified before reporting an empty
        ''' period.
        ''' </summary>
        Public Property TotalComprobantesPeriodo() As Integer
            Get
                ' Read as an xs:int. Non-numeric or out-of-range text makes the whole reply fail
                ' to deserialize.
                Return Me.totalComprobantesPeriodoField
            End Get
            Set
                ' Assigning leaves TotalComprobantesPeriodoSpecified unchanged, so set it too when
                ' writing.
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
    ''' One credit package. Every count and flag has a Specified partner, and the two dates are
    ''' Nullable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
    Public Class DetallesPaqueteCreditos
        
        ''' <summary>
        ''' A value type whose presence is tracked in enUsoFieldSpecified.
        ''' </summary>
        Private enUsoField As Boolean
        
        Private enUsoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Nullable, so unlike the plain Date fields elsewhere it can hold Nothing for a nil
        ''' element.
        ''' </summary>
        Private fechaActivacionField As System.Nullable(Of Date)
        
        Private fechaActivacionFieldSpecified As Boolean
        
        Private fechaVencimientoField As System.Nullable(Of Date)
        
        Private fechaVencimientoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Package name or code as free text. Nothing when missing or nil.
        ''' </summary>
        Private paqueteField As String
        
        ''' <summary>
        ''' Each of the three counts is parsed as xs:int on its own, and out-of-range text fails the
        ''' whole reply.
        ''' </summary>
        Private timbresField As Integer
        
        Private timbresFieldSpecified As Boolean
        
        Private timbresRestantesField As Integer
        
        Private timbresRestantesFieldSpecified As Boolean
        
        Private timbresUsadosField As Integer
        
        Private timbresUsadosFieldSpecified As Boolean
        
        Private vigenteField As Boolean
        
        Private vigenteFieldSpecified As Boolean
        
        ''' <summary>
        ''' Reads False when missing. EnUsoSpecified separates that from a reported False.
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
        ''' Nullable and nil-able, with its own Specified flag. When writing, a False flag omits the
        ''' element, and a True flag with Nothing writes xsi:nil. When reading, check the flag and
        ''' also handle Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property FechaActivacion() As System.Nullable(Of Date)
            Get
                ' Test HasValue before using Value, because reading Value while this holds Nothing
                ' throws InvalidOperationException.
                Return Me.fechaActivacionField
            End Get
            Set
                Me.fechaActivacionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Changing FechaActivacion does not change this flag. Keep them in step when building an
        ''' instance to write.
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
                ' Example: before comparing with today's date, check HasValue. A package with no
                ' expiry element leaves Nothing here.
                Return Me.fechaVencimientoField
            End Get
            Set
                Me.fechaVencimientoField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Has the same role for FechaVencimiento that FechaActivacionSpecified has for
        ''' FechaActivacion.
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
        
        ''' <summary>
        ''' Nothing when missing or nil, and an empty string when the element has no text.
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
        ''' Timbres, TimbresRestantes and TimbresUsados are read independently, and this class
        ''' enforces no relation among them. Each is 0 when its element is missing.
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
        
        Public Property TimbresRestantes() As Integer
            Get
                ' Example: Timbres 100, TimbresUsados 30 and TimbresRestantes 60 would all be read
                ' as sent, and nothing recomputes one from the others.
                Return Me.timbresRestantesField
            End Get
            Set
                Me.timbresRestantesField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Gates TimbresRestantes: a 0 there counts as used up only while this is True.
        ''' </summary>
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
                ' Reads 0 when missing; TimbresUsadosSpecified tells that from a reported 0.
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
        ''' Vigente and EnUso are separate elements. Both read False when missing, so check
        ''' VigenteSpecified and EnUsoSpecified.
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
    ''' Credit balance reply, one DetallesPaqueteCreditos per package element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
    Public Class RespuestaCreditos
        
        ''' <summary>
        ''' Error text for the whole credit query, read apart from the per-package data.
        ''' </summary>
        Private mensajeErrorField As String
        
        Private operacionExitosaField As Boolean
        
        Private operacionExitosaFieldSpecified As Boolean
        
        ''' <summary>
        ''' One entry per package element, replaced by a new array on each read.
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
        ''' Reads False when missing. Pair it with OperacionExitosaSpecified.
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
        ''' Nothing when the wrapper is absent or nil, so check before summing or looping.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)>  _
        Public Property Paquetes() As DetallesPaqueteCreditos()
            Get
                ' Example: a wrapper with two package children gives a two-item array. A total of
                ' TimbresRestantes should skip items whose TimbresRestantesSpecified is False.
                Return Me.paquetesField
            End Get
            Set
                Me.paquetesField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Status of an asynchronous cancellation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
    Public Class RespuestaEstatusCancelacionAsincrona
        
        ''' <summary>
        ''' Status text, kept as a string with no enumeration behind it.
        ''' </summary>
        Private estatusField As String
        
        Private mensajeErrorField As String
        
        Private operacionExitosaField As Boolean
        
        Private operacionExitosaFieldSpecified As Boolean
        
        ''' <summary>
        ''' The reference text for the cancellation, stored as received.
        ''' </summary>
        Private referenciaField As String
        
        ''' <summary>
        ''' Holds the acknowledgement document as element text, unescaped on reading.
        ''' </summary>
        Private xMLAcuseField As String
        
        ''' <summary>
        ''' Free text with no enumeration behind it here. Compare it as sent, allowing for Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Estatus() As String
            Get
                Return Me.estatusField
            End Get
            Set
                Me.estatusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing when missing or nil, and independent of Estatus.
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
        
        ''' <summary>
        ''' False when the element is missing; OperacionExitosaSpecified tells that apart from an
        ''' explicit False.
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
        ''' Both this class and RespuestaCancelacionAsincrona carry a Referencia element. It may be
        ''' Nothing.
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
        ''' A document carried as text. Parse it separately, and allow for Nothing.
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
    ''' Reply to an asynchronous cancellation request.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
    Public Class RespuestaCancelacionAsincrona
        
        ''' <summary>
        ''' Per-UUID results for the asynchronous request, replaced by a new array on each read.
        ''' </summary>
        Private detallesCancelacionField() As DetalleCancelacion
        
        Private mensajeErrorField As String
        
        Private operacionExitosaField As Boolean
        
        Private operacionExitosaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Nil-able text. It may be Nothing while the call still reports success, since nothing
        ''' here ties them.
        ''' </summary>
        Private referenciaField As String
        
        ''' <summary>
        ''' Nothing when the wrapper is absent or nil, so check before looping.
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
        
        ''' <summary>
        ''' Nothing when missing or nil, and an empty string when the element has no text.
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
        
        ''' <summary>
        ''' False when the element is missing; OperacionExitosaSpecified tells that apart from an
        ''' explicit False.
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
        ''' Set by the serializer on reading the element. A False flag means no outcome was
        ''' reported.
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
        ''' Nothing when absent or nil. The same element name is used by
        ''' RespuestaEstatusCancelacionAsincrona.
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
    End Class
    
    ''' <summary>
    ''' One document to cancel in CancelarCFDI's list. Total is written only while TotalSpecified
    ''' is True.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
    Public Class DetalleCFDICancelacion
        
        ''' <summary>
        ''' Free text with no format check. Nothing is written as a nil element, not omitted.
        ''' </summary>
        Private folioSustitucionField As String
        
        ''' <summary>
        ''' The reason value is kept as plain text, and no list of allowed values is enforced here.
        ''' </summary>
        Private motivoField As String
        
        Private rFCReceptorField As String
        
        ''' <summary>
        ''' A value-type Decimal, paired with totalFieldSpecified. A new instance holds 0 with the
        ''' flag False, so no Total is sent.
        ''' </summary>
        Private totalField As Decimal
        
        Private totalFieldSpecified As Boolean
        
        Private uUIDField As String
        
        ''' <summary>
        ''' Written even when Nothing, as an element marked xsi:nil, because IsNullable is set.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property FolioSustitucion() As String
            Get
                Return Me.folioSustitucionField
            End Get
            Set
                Me.folioSustitucionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing becomes a nil Motivo element on writing. An empty string becomes an element with
        ''' no text.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Motivo() As String
            Get
                Return Me.motivoField
            End Get
            Set
                Me.motivoField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The upper-case element name RFCReceptor is matched exactly.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property RFCReceptor() As String
            Get
                Return Me.rFCReceptorField
            End Get
            Set
                Me.rFCReceptorField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written as xs:decimal with a period as the decimal separator, whatever the current
        ''' culture. Example: 1160.5 is written as text 1160.5.
        ''' </summary>
        Public Property Total() As Decimal
            Get
                Return Me.totalField
            End Get
            Set
                Me.totalField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Set this True together with Total. Even a real total of 0 is sent only while this flag
        ''' is True.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TotalSpecified() As Boolean
            Get
                Return Me.totalFieldSpecified
            End Get
            Set
                Me.totalFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like the other strings here, Nothing is written as xsi:nil rather than left out.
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
    ''' Per-UUID result inside a cancellation reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
    Public Class DetalleCancelacion
        
        ''' <summary>
        ''' The result code as text, never parsed here.
        ''' </summary>
        Private codigoResultadoField As String
        
        ''' <summary>
        ''' A String, not a Boolean, so compare its text instead of converting it.
        ''' </summary>
        Private esCancelableField As String
        
        Private mensajeResultadoField As String
        
        Private uUIDField As String
        
        ''' <summary>
        ''' Nothing when missing or nil, and an empty string when the element has no text.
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
        
        ''' <summary>
        ''' Comparing this with True or False through implicit conversion fails for text that is not
        ''' a Boolean word, so compare the string itself.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property EsCancelable() As String
            Get
                Return Me.esCancelableField
            End Get
            Set
                Me.esCancelableField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Free-text message for one UUID, independent of CodigoResultado.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property MensajeResultado() As String
            Get
                Return Me.mensajeResultadoField
            End Get
            Set
                Me.mensajeResultadoField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Names the UUID this result belongs to. The class does not match it against the request.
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
    ''' Reply to a synchronous cancellation: per-UUID DetallesCancelacion and the XMLAcuse
    ''' acknowledgement, either of which may be Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>  _
    Public Class RespuestaCancelacion
        
        ''' <summary>
        ''' Declared with the array marks on the type rather than the name, which in Visual Basic
        ''' gives the same DetalleCancelacion array type.
        ''' </summary>
        Private detallesCancelacionField As DetalleCancelacion()
        
        Private mensajeErrorField As String
        
        Private mensajeErrorDetalladoField As String
        
        ''' <summary>
        ''' A value type whose presence is tracked in operacionExitosaFieldSpecified.
        ''' </summary>
        Private operacionExitosaField As Boolean
        
        Private operacionExitosaFieldSpecified As Boolean
        
        Private xMLAcuseField As String
        
        ''' <summary>
        ''' A nil or missing wrapper leaves Nothing, and an empty wrapper gives a zero-length array.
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
        
        ''' <summary>
        ''' Nothing when missing or nil, and read apart from OperacionExitosa.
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
        
        ''' <summary>
        ''' A second error text, filled on its own. It may be set while MensajeError is Nothing.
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
        ''' Reads False when missing. Check OperacionExitosaSpecified before reporting a failed
        ''' cancellation.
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
        ''' Set by the serializer when the element is read, and by a caller when writing.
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
        ''' The acknowledgement is carried as text. Parse it as its own document after checking for
        ''' Nothing.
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
    ''' Completion data and handlers of the asynchronous calls of soapHttpEndpoint and
    ''' soapHttpEndpointHttps. Result throws when the call failed or was cancelled.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TimbrarCFDICompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' The raw results array passed in on completion. Result reads only its first slot.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend, so only code in the same assembly can create these arguments. Base code keeps
        ''' the exception, the cancel flag and the caller's state object.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Keeps a reference to the array, not a copy, so later changes to the same array show
            ' through Result.
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaTFD33
            Get
                ' Throws a TargetInvocationException wrapping Error when the call failed, or an
                ' InvalidOperationException when it was cancelled. Handlers that check Error and
                ' Cancelled first avoid the throw.
                Me.RaiseExceptionIfNecessary
                ' Slot 0 must hold a RespuestaTFD33 or Nothing. CType passes Nothing through and
                ' throws InvalidCastException for any other type.
                Return CType(Me.results(0),RespuestaTFD33)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data for a synchronous-style cancellation call. Its Result is a
    ''' RespuestaCancelacion, the same reply type CancelarCFDIConValidacionCompletedEventArgs
    ''' returns.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CancelarCFDICompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' The array handed over on completion. Only its first element is ever read.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Stores the exception, cancel flag and user state in the base class before keeping the
        ''' results.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaCancelacion
            Get
                ' Throws here instead of returning Nothing when the call failed or was cancelled,
                ' so read Error and Cancelled first.
                Me.RaiseExceptionIfNecessary
                ' Slot 0 must be a RespuestaCancelacion or Nothing for the cast to succeed.
                Return CType(Me.results(0),RespuestaCancelacion)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data for the asynchronous cancellation request. It carries a
    ''' RespuestaCancelacionAsincrona, which holds the Referencia text that the status call also
    ''' returns.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CancelacionAsincronaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Holds the completion array as given, without copying it.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base constructor takes the exception, cancel flag and user state. The user state
            ' lets a handler tell concurrent calls apart.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaCancelacionAsincrona
            Get
                ' When Error is set, the exception thrown wraps it as InnerException, so inspect
                ' that for the real cause.
                Me.RaiseExceptionIfNecessary
                ' The reply object sits at index 0 of the stored array.
                Return CType(Me.results(0),RespuestaCancelacionAsincrona)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data for the status query on an asynchronous cancellation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class EstatusCancelacionAsincronaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Only the first element of this array is read.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Passes the exception, cancel flag and user state to the base class, which exposes
            ' them as Error, Cancelled and UserState.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaEstatusCancelacionAsincrona
            Get
                ' Guard that throws for failed or cancelled calls before any cast runs.
                Me.RaiseExceptionIfNecessary
                ' Slot 0 must hold a RespuestaEstatusCancelacionAsincrona or Nothing.
                Return CType(Me.results(0),RespuestaEstatusCancelacionAsincrona)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data whose Result is a RespuestaTFD33. Its text fields, such as PDFResultado, may
    ''' be Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerPDFCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' The completion array as passed in. Result reads index 0 only.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Hands the exception, cancel flag and user state to AsyncCompletedEventArgs.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaTFD33
            Get
                ' Checking Error and Cancelled before reading Result avoids an exception inside
                ' the handler.
                Me.RaiseExceptionIfNecessary
                ' Casts slot 0 to RespuestaTFD33. Nothing passes through, so test the reply before
                ' using it.
                Return CType(Me.results(0),RespuestaTFD33)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Another completion type built on RespuestaTFD33. Its shape matches the other RespuestaTFD33
    ''' completions and differs only in name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerAcuseEnvioCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' The stored completion array.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Base state first, then the results reference.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaTFD33
            Get
                ' Throws for a failed or cancelled call instead of returning a reply.
                Me.RaiseExceptionIfNecessary
                ' Slot 0 is cast to RespuestaTFD33.
                Return CType(Me.results(0),RespuestaTFD33)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data typed on RespuestaTFD33, separate from the other completions so that each
    ''' event has its own handler type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerAcuseCancelacionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Kept by reference from the constructor.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Exception, cancel flag and user state go to the base class.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaTFD33
            Get
                ' The same guard as the other completions, so check Error and Cancelled first.
                Me.RaiseExceptionIfNecessary
                ' Returns Nothing when slot 0 holds Nothing.
                Return CType(Me.results(0),RespuestaTFD33)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data whose Result is a RespuestaTFD33. Check OperacionExitosa with its Specified
    ''' flag before assuming the change took effect.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CambiarPasswordCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' The completion array, read only at index 0.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Stores the base state the handler reads through Error, Cancelled and UserState.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaTFD33
            Get
                ' A failed call surfaces here as a TargetInvocationException, not as a reply.
                Me.RaiseExceptionIfNecessary
                ' The cast expects a RespuestaTFD33 in slot 0.
                Return CType(Me.results(0),RespuestaTFD33)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data typed on RespuestaTFD33, whose Timbre may be Nothing even when the call
    ''' completed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ConsultarComplementoTimbreCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Reference to the array given on completion.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Base class first, so the guard in Result can see the exception and cancel flag.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaTFD33
            Get
                ' Raises before the cast when the call did not finish normally.
                Me.RaiseExceptionIfNecessary
                ' Slot 0 is cast to RespuestaTFD33.
                Return CType(Me.results(0),RespuestaTFD33)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data for a lookup that also returns RespuestaTFD33.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ConsultarTimbrePorReferenciaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Only index 0 of this array matters to Result.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Stores the exception, cancel flag and user state, then the results.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaTFD33
            Get
                ' Check Error first, because this line throws when it is set.
                Me.RaiseExceptionIfNecessary
                ' Slot 0 must hold a RespuestaTFD33 or Nothing.
                Return CType(Me.results(0),RespuestaTFD33)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data for a lookup returning RespuestaTFD33, with the same guard as the others.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ConsultarTimbrePorSelloCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' The completion array as handed over.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Base state, then the results reference.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaTFD33
            Get
                ' Cancelled calls throw InvalidOperationException here.
                Me.RaiseExceptionIfNecessary
                ' Casts slot 0 to RespuestaTFD33.
                Return CType(Me.results(0),RespuestaTFD33)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data whose Result is a RespuestaCreditos. Its Paquetes array may be Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ConsultarCreditosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Read only at index 0.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Stores the state used by the guard in Result.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaCreditos
            Get
                ' Throws for failed or cancelled calls before the cast.
                Me.RaiseExceptionIfNecessary
                ' Slot 0 must hold a RespuestaCreditos or Nothing.
                Return CType(Me.results(0),RespuestaCreditos)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data whose Result is a RespuestaReporte for a stamping report.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ConsultarComprobantesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' The completion array, kept by reference.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Hands exception, cancel flag and user state to the base class.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaReporte
            Get
                ' Check Error and Cancelled first, because this throws for either.
                Me.RaiseExceptionIfNecessary
                ' Slot 0 must hold a RespuestaReporte or Nothing.
                Return CType(Me.results(0),RespuestaReporte)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data whose Result is a RespuestaValidacionRFC, with four flagged Boolean answers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ValidarRFCCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Only the first element is read.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Base state first, then the array reference.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaValidacionRFC
            Get
                ' Raises the stored error, wrapped, instead of returning a partial reply.
                Me.RaiseExceptionIfNecessary
                ' Slot 0 must hold a RespuestaValidacionRFC or Nothing.
                Return CType(Me.results(0),RespuestaValidacionRFC)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data whose Result is a RespuestaPeticionesPendientes, a type derived from
    ''' RespuestaBase.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerPeticionesPendientesCancelacionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' The stored completion array.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Stores exception, cancel flag and user state in the base class.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaPeticionesPendientes
            Get
                ' Same guard as every completion here.
                Me.RaiseExceptionIfNecessary
                ' A RespuestaPeticionesPendientes in slot 0 casts directly. A plain RespuestaBase
                ' there throws InvalidCastException.
                Return CType(Me.results(0),RespuestaPeticionesPendientes)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data whose Result is a RespuestaAceptacionRechazo, a type derived from
    ''' RespuestaBase.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ProcesarAceptacionRechazoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Read only at index 0.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Base state, then the results.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaAceptacionRechazo
            Get
                ' Throws for failed or cancelled calls.
                Me.RaiseExceptionIfNecessary
                ' Slot 0 must be a RespuestaAceptacionRechazo or Nothing. A plain RespuestaBase
                ' does not cast.
                Return CType(Me.results(0),RespuestaAceptacionRechazo)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data that returns RespuestaCancelacion, the same reply type as
    ''' CancelarCFDICompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CancelarCFDIConValidacionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' The completion array as given.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Stores exception, cancel flag and user state.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaCancelacion
            Get
                ' Check Error and Cancelled before reading, because this throws for either.
                Me.RaiseExceptionIfNecessary
                ' Slot 0 must be a RespuestaCancelacion or Nothing.
                Return CType(Me.results(0),RespuestaCancelacion)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data whose Result is a RespuestaRelacionados. Its Relacionados member may be
    ''' Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ConsultarComprobantesRelacionadosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Kept by reference from the constructor.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class receives the exception, cancel flag and user state.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As RespuestaRelacionados
            Get
                ' Throws instead of returning when the call failed or was cancelled.
                Me.RaiseExceptionIfNecessary
                ' Slot 0 must be a RespuestaRelacionados or Nothing.
                Return CType(Me.results(0),RespuestaRelacionados)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for completion of a stamping call. Read e.Error and e.Cancelled before
    ''' e.Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub TimbrarCFDICompletedEventHandler(ByVal sender As Object, ByVal e As TimbrarCFDICompletedEventArgs)

    ''' <summary>
    ''' A handler receives the raising object and CancelarCFDICompletedEventArgs, whose Result is a
    ''' RespuestaCancelacion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CancelarCFDICompletedEventHandler(ByVal sender As Object, ByVal e As CancelarCFDICompletedEventArgs)

    ''' <summary>
    ''' Handler signature for the asynchronous cancellation request. Its e.Result carries the
    ''' Referencia.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CancelacionAsincronaCompletedEventHandler(ByVal sender As Object, ByVal e As CancelacionAsincronaCompletedEventArgs)

    ''' <summary>
    ''' Handler signature for the cancellation status query. Guard e.Result with e.Error and
    ''' e.Cancelled.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub EstatusCancelacionAsincronaCompletedEventHandler(ByVal sender As Object, ByVal e As EstatusCancelacionAsincronaCompletedEventArgs)

    ''' <summary>
    ''' Handlers get ObtenerPDFCompletedEventArgs, whose Result is a RespuestaTFD33.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub ObtenerPDFCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerPDFCompletedEventArgs)

    ''' <summary>
    ''' Handler signature whose arguments expose a RespuestaTFD33 through Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub ObtenerAcuseEnvioCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerAcuseEnvioCompletedEventArgs)

    ''' <summary>
    ''' A handler receives ObtenerAcuseCancelacionCompletedEventArgs. Reading Result throws for a
    ''' failed call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub ObtenerAcuseCancelacionCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerAcuseCancelacionCompletedEventArgs)

    ''' <summary>
    ''' Handler signature for CambiarPassword completion, carrying a RespuestaTFD33.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CambiarPasswordCompletedEventHandler(ByVal sender As Object, ByVal e As CambiarPasswordCompletedEventArgs)

    ''' <summary>
    ''' Handlers get ConsultarComplementoTimbreCompletedEventArgs. Check Timbre for Nothing after
    ''' reading Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub ConsultarComplementoTimbreCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultarComplementoTimbreCompletedEventArgs)

    ''' <summary>
    ''' Handler signature for the lookup by reference, returning RespuestaTFD33.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub ConsultarTimbrePorReferenciaCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultarTimbrePorReferenciaCompletedEventArgs)

    ''' <summary>
    ''' Handler signature for the lookup by seal, returning RespuestaTFD33.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub ConsultarTimbrePorSelloCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultarTimbrePorSelloCompletedEventArgs)

    ''' <summary>
    ''' A handler receives ConsultarCreditosCompletedEventArgs, whose Result is a RespuestaCreditos.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub ConsultarCreditosCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultarCreditosCompletedEventArgs)

    ''' <summary>
    ''' Handler signature for the stamping report, whose Result is a RespuestaReporte.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub ConsultarComprobantesCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultarComprobantesCompletedEventArgs)

    ''' <summary>
    ''' A handler receives ValidarRFCCompletedEventArgs. Check each Specified flag on the reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub ValidarRFCCompletedEventHandler(ByVal sender As Object, ByVal e As ValidarRFCCompletedEventArgs)

    ''' <summary>
    ''' Handler signature for the pending-requests query, whose Result is a
    ''' RespuestaPeticionesPendientes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub ObtenerPeticionesPendientesCancelacionCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerPeticionesPendientesCancelacionCompletedEventArgs)

    ''' <summary>
    ''' Handler signature for the accept or reject call, returning RespuestaAceptacionRechazo.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub ProcesarAceptacionRechazoCompletedEventHandler(ByVal sender As Object, ByVal e As ProcesarAceptacionRechazoCompletedEventArgs)

    ''' <summary>
    ''' Handlers get CancelarCFDIConValidacionCompletedEventArgs, whose Result is a
    ''' RespuestaCancelacion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CancelarCFDIConValidacionCompletedEventHandler(ByVal sender As Object, ByVal e As CancelarCFDIConValidacionCompletedEventArgs)

    ''' <summary>
    ''' Handler signature for the related-document query, whose Result is a RespuestaRelacionados.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub ConsultarComprobantesRelacionadosCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultarComprobantesRelacionadosCompletedEventArgs)
End Namespace
