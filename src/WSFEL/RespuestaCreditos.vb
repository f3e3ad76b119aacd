' Describes credit packages. DetallesPaqueteCreditos holds one package's name, in-use and valid
' flags, activation and expiry dates, and three stamp counters. RespuestaCreditos wraps an array
' of these with an error message and a success flag. Every value-typed member has a Specified
' partner that XmlSerializer uses as its presence switch, so a value is meaningful only when its
' flag is True. The two dates are Nullable(Of DateTime) and also allow a nil element, which gives
' them three states: left out, present as nil, or present with a date.
Namespace WSFEL

    ''' <comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>
    Public Class DetallesPaqueteCreditos

        ''' <summary>
        ''' This is False when absent. EnUsoSpecified separates a received False from a missing
        ''' element.
        ''' </summary>
        Private enUsoField As Boolean

        Private enUsoFieldSpecified As Boolean

        ''' <summary>
        ''' Nullable so that a nil FechaActivacion element can be read as Nothing. The Specified
        ''' flag still decides whether the element is written at all, so a date assigned while the
        ''' flag is False is not sent.
        ''' </summary>
        Private fechaActivacionField As System.Nullable(Of System.DateTime)

        ''' <summary>
        ''' The reader sets this to True when FechaActivacion appears, even as a nil element. In
        ''' that case the flag is True while the value is Nothing.
        ''' </summary>
        Private fechaActivacionFieldSpecified As Boolean

        ''' <summary>
        ''' Follows the same three-state rule as FechaActivacion. Flag False means the element is
        ''' left out, flag True with Nothing means a nil element, and flag True with a date means
        ''' that date.
        ''' </summary>
        Private fechaVencimientoField As System.Nullable(Of System.DateTime)

        Private fechaVencimientoFieldSpecified As Boolean

        Private paqueteField As String

        ''' <summary>
        ''' Timbres, TimbresRestantes and TimbresUsados are independent Integers. Nothing here keeps
        ''' TimbresRestantes equal to Timbres minus TimbresUsados, so values such as 100, 40 and 60
        ''' are consistent only if the sender made them so.
        ''' </summary>
        Private timbresField As Integer

        Private timbresFieldSpecified As Boolean

        ''' <summary>
        ''' This reads as 0 when the element is absent, which looks like a used-up package. Check
        ''' TimbresRestantesSpecified before treating 0 as a real count.
        ''' </summary>
        Private timbresRestantesField As Integer

        Private timbresRestantesFieldSpecified As Boolean

        ''' <summary>
        ''' Also defaults to 0 when missing, and TimbresUsadosSpecified is the only way to tell a
        ''' received 0 from no value.
        ''' </summary>
        Private timbresUsadosField As Integer

        Private timbresUsadosFieldSpecified As Boolean

        ''' <summary>
        ''' Vigente and EnUso are separate flags, and nothing in this class ties them together.
        ''' </summary>
        Private vigenteField As Boolean

        ''' <summary>
        ''' Like the other Specified members, this is not an element of its own. The reader sets it
        ''' only when Vigente was present.
        ''' </summary>
        Private vigenteFieldSpecified As Boolean

        ''' <comentarios/>
        Public Property EnUso() As Boolean
            Get
                Return Me.enUsoField
            End Get
            Set(ByVal value As Boolean)
                Me.enUsoField = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property EnUsoSpecified() As Boolean
            Get
                Return Me.enUsoFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.enUsoFieldSpecified = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property FechaActivacion() As System.Nullable(Of System.DateTime)
            Get
                Return Me.fechaActivacionField
            End Get
            Set(ByVal value As System.Nullable(Of System.DateTime))
                Me.fechaActivacionField = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property FechaActivacionSpecified() As Boolean
            Get
                Return Me.fechaActivacionFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.fechaActivacionFieldSpecified = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property FechaVencimiento() As System.Nullable(Of System.DateTime)
            Get
                Return Me.fechaVencimientoField
            End Get
            Set(ByVal value As System.Nullable(Of System.DateTime))
                Me.fechaVencimientoField = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property FechaVencimientoSpecified() As Boolean
            Get
                Return Me.fechaVencimientoFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.fechaVencimientoFieldSpecified = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property Paquete() As String
            Get
                Return Me.paqueteField
            End Get
            Set(ByVal value As String)
                Me.paqueteField = value
            End Set
        End Property

        ''' <comentarios/>
        Public Property Timbres() As Integer
            Get
                Return Me.timbresField
            End Get
            Set(ByVal value As Integer)
                Me.timbresField = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property TimbresSpecified() As Boolean
            Get
                Return Me.timbresFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.timbresFieldSpecified = value
            End Set
        End Property

        ''' <comentarios/>
        Public Property TimbresRestantes() As Integer
            Get
                Return Me.timbresRestantesField
            End Get
            Set(ByVal value As Integer)
                Me.timbresRestantesField = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property TimbresRestantesSpecified() As Boolean
            Get
                Return Me.timbresRestantesFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.timbresRestantesFieldSpecified = value
            End Set
        End Property

        ''' <comentarios/>
        Public Property TimbresUsados() As Integer
            Get
                Return Me.timbresUsadosField
            End Get
            Set(ByVal value As Integer)
                Me.timbresUsadosField = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property TimbresUsadosSpecified() As Boolean
            Get
                Return Me.timbresUsadosFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.timbresUsadosFieldSpecified = value
            End Set
        End Property

        ''' <comentarios/>
        Public Property Vigente() As Boolean
            Get
                Return Me.vigenteField
            End Get
            Set(ByVal value As Boolean)
                Me.vigenteField = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property VigenteSpecified() As Boolean
            Get
                Return Me.vigenteFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.vigenteFieldSpecified = value
            End Set
        End Property
    End Class

    ''' <comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>
    Public Class RespuestaCreditos

        ''' <summary>
        ''' RespuestaCreditos does not inherit RespuestaBase and has no code or detailed message.
        ''' Its outcome is the OperacionExitosa pair plus MensajeError.
        ''' </summary>
        Private mensajeErrorField As String

        Private operacionExitosaField As Boolean

        ''' <summary>
        ''' Set this to True when building the object, or OperacionExitosa is left out of the XML
        ''' whatever its value.
        ''' </summary>
        Private operacionExitosaFieldSpecified As Boolean

        ''' <summary>
        ''' Each package is an item element inside the Paquetes wrapper. After reading, Nothing
        ''' means the wrapper was absent or nil, while an empty array means it was present with no
        ''' items.
        ''' </summary>
        Private paquetesField() As DetallesPaqueteCreditos

        ''' <comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property MensajeError() As String
            Get
                Return Me.mensajeErrorField
            End Get
            Set(ByVal value As String)
                Me.mensajeErrorField = value
            End Set
        End Property

        ''' <comentarios/>
        Public Property OperacionExitosa() As Boolean
            Get
                Return Me.operacionExitosaField
            End Get
            Set(ByVal value As Boolean)
                Me.operacionExitosaField = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property OperacionExitosaSpecified() As Boolean
            Get
                Return Me.operacionExitosaFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.operacionExitosaFieldSpecified = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=True)>
        Public Property Paquetes() As DetallesPaqueteCreditos()
            Get
                Return Me.paquetesField
            End Get
            Set(ByVal value As DetallesPaqueteCreditos())
                Me.paquetesField = value
            End Set
        End Property
    End Class
End Namespace
