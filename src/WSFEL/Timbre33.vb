' Holds the fields of one stamp: the state, FechaTimbrado, NumeroCertificadoSAT, SelloCFD,
' SelloSAT and UUID, all strings except the date. It travels as the Timbre element inside
' RespuestaTFD33. Only the date has a Specified switch, and the strings use nil elements for
' Nothing.
Namespace WSFEL

    ''' <comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>
    Public Class Timbre33

        Private estadoField As String

        ''' <summary>
        ''' Stays at DateTime.MinValue when the element is missing. Treat the date as real only when
        ''' FechaTimbradoSpecified is True.
        ''' </summary>
        Private fechaTimbradoField As System.DateTime

        ''' <summary>
        ''' Set this to True together with FechaTimbrado when building the object, or XmlSerializer
        ''' leaves the date out of the output.
        ''' </summary>
        Private fechaTimbradoFieldSpecified As Boolean

        Private numeroCertificadoSATField As String

        ''' <summary>
        ''' SelloCFD and SelloSAT are kept as received text. This class neither checks nor decodes
        ''' them.
        ''' </summary>
        Private selloCFDField As String

        Private selloSATField As String

        ''' <summary>
        ''' Shares its element name with RegistroTimbre.UUID and FolioRespuesta.UUID, but each class
        ''' stores its own copy and nothing links them.
        ''' </summary>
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
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property NumeroCertificadoSAT() As String
            Get
                Return Me.numeroCertificadoSATField
            End Get
            Set(ByVal value As String)
                Me.numeroCertificadoSATField = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property SelloCFD() As String
            Get
                Return Me.selloCFDField
            End Get
            Set(ByVal value As String)
                Me.selloCFDField = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property SelloSAT() As String
            Get
                Return Me.selloSATField
            End Get
            Set(ByVal value As String)
                Me.selloSATField = value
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
