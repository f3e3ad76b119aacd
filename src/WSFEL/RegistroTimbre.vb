' Describes one row of a report: a state, issuer and receiver RFC and UUID as strings, plus a
' DateTime FechaTimbrado and an Integer NoFila. RespuestaReporte.ListaComprobantes holds an array
' of these rows. The two value-typed members each have a Specified flag that XmlSerializer
' consults, so the flag decides whether those elements appear in the XML. The string members
' instead use nil elements for Nothing.
Namespace WSFEL

    ''' <comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>
    Public Class RegistroTimbre

        Private estadoField As String

        ''' <summary>
        ''' A DateTime cannot be Nothing, so when FechaTimbrado is missing from the received XML
        ''' this stays at DateTime.MinValue. Read it only after checking FechaTimbradoSpecified.
        ''' </summary>
        Private fechaTimbradoField As System.DateTime

        ''' <summary>
        ''' The serializer sets this to True when it finds the element while reading. When writing,
        ''' leaving it False drops FechaTimbrado from the output even if a date was assigned, so
        ''' code that fills this object must set both.
        ''' </summary>
        Private fechaTimbradoFieldSpecified As Boolean

        ''' <summary>
        ''' This is 0 when the element is missing. Without NoFilaSpecified, that default cannot be
        ''' told apart from a real row number of 0.
        ''' </summary>
        Private noFilaField As Integer

        ''' <summary>
        ''' XmlIgnore keeps this flag from becoming an element of its own. The serializer still uses
        ''' it to decide whether NoFila is written, and sets it only when NoFila was read.
        ''' </summary>
        Private noFilaFieldSpecified As Boolean

        Private rFCEmisorField As String

        Private rFCReceptorField As String

        Private uUIDField As String

        ''' <comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property Estado() As String
            Get
                Return Me.estadoField
            End Get
            Set(ByVal value As String)
                Me.estadoField = value
            End Set
        End Property

        ''' <comentarios/>
        Public Property FechaTimbrado() As System.DateTime
            Get
                Return Me.fechaTimbradoField
            End Get
            Set(ByVal value As System.DateTime)
                Me.fechaTimbradoField = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property FechaTimbradoSpecified() As Boolean
            Get
                Return Me.fechaTimbradoFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.fechaTimbradoFieldSpecified = value
            End Set
        End Property

        ''' <comentarios/>
        Public Property NoFila() As Integer
            Get
                Return Me.noFilaField
            End Get
            Set(ByVal value As Integer)
                Me.noFilaField = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property NoFilaSpecified() As Boolean
            Get
                Return Me.noFilaFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.noFilaFieldSpecified = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property RFCEmisor() As String
            Get
                Return Me.rFCEmisorField
            End Get
            Set(ByVal value As String)
                Me.rFCEmisorField = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property RFCReceptor() As String
            Get
                Return Me.rFCReceptorField
            End Get
            Set(ByVal value As String)
                Me.rFCReceptorField = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property UUID() As String
            Get
                Return Me.uUIDField
            End Get
            Set(ByVal value As String)
                Me.uUIDField = value
            End Set
        End Property
    End Class
End Namespace
