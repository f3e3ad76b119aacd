' Extends RespuestaBase, so an instance also carries its code, error messages and success flag. It
' adds a date, the receiver RFC, an acuse XML string and an array of FolioRespuesta entries.
' RespuestaBase lists this type through XmlInclude, which lets XmlSerializer read or write it
' wherever a RespuestaBase is expected, tagging it with xsi:type.
Namespace WSFEL

    ''' <comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>
    Public Class RespuestaAceptacionRechazo
        Inherits RespuestaBase

        ''' <summary>
        ''' Stays at DateTime.MinValue when the element is missing. FechaSpecified tells a received
        ''' date apart from that default, and it must be set to True before serializing for the date
        ''' to be written.
        ''' </summary>
        Private fechaField As System.DateTime

        Private fechaFieldSpecified As Boolean

        ''' <summary>
        ''' Each FolioRespuesta is one item element inside the Folios wrapper, and a Nothing array
        ''' goes out as nil.
        ''' </summary>
        Private foliosField() As FolioRespuesta

        Private rFCReceptorField As String

        ''' <summary>
        ''' Stored as plain text. When serialized, any markup inside it is escaped as element
        ''' content rather than embedded as child elements.
        ''' </summary>
        Private xMLAcuseField As String

        ''' <comentarios/>
        Public Property Fecha() As System.DateTime
            Get
                Return Me.fechaField
            End Get
            Set(ByVal value As System.DateTime)
                Me.fechaField = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property FechaSpecified() As Boolean
            Get
                Return Me.fechaFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.fechaFieldSpecified = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=True)>
        Public Property Folios() As FolioRespuesta()
            Get
                Return Me.foliosField
            End Get
            Set(ByVal value As FolioRespuesta())
                Me.foliosField = value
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
        Public Property XMLAcuse() As String
            Get
                Return Me.xMLAcuseField
            End Get
            Set(ByVal value As String)
                Me.xMLAcuseField = value
            End Set
        End Property
    End Class
End Namespace
