' Defines two response shapes for asynchronous cancellation. RespuestaEstatusCancelacionAsincrona
' carries a status, an error message, a success flag, a reference and an acuse XML string.
' RespuestaCancelacionAsincrona carries an array of DetalleCancelacion, an error message, a
' success flag and a reference. Neither inherits RespuestaBase, so each repeats its own error and
' success members and is outside that type's XmlInclude list. Both pair the Boolean success flag
' with an OperacionExitosaSpecified switch, while strings and arrays use nil elements for Nothing.
Namespace WSFEL

    ''' <comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>
    Public Class RespuestaEstatusCancelacionAsincrona

        Private estatusField As String

        Private mensajeErrorField As String

        ''' <summary>
        ''' This is False when the element is absent. Only OperacionExitosaSpecified shows whether a
        ''' value was actually received.
        ''' </summary>
        Private operacionExitosaField As Boolean

        ''' <summary>
        ''' XmlSerializer sets this when it reads the element and checks it before writing
        ''' OperacionExitosa. A caller building this object must set it to True, or the flag is
        ''' dropped.
        ''' </summary>
        Private operacionExitosaFieldSpecified As Boolean

        Private referenciaField As String

        ''' <summary>
        ''' Stored as text. When written, any markup in it is escaped as element content rather than
        ''' embedded as child elements.
        ''' </summary>
        Private xMLAcuseField As String

        ''' <comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property Estatus() As String
            Get
                Return Me.estatusField
            End Get
            Set(ByVal value As String)
                Me.estatusField = value
            End Set
        End Property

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
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property Referencia() As String
            Get
                Return Me.referenciaField
            End Get
            Set(ByVal value As String)
                Me.referenciaField = value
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

    ''' <comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>
    Public Class RespuestaCancelacionAsincrona
        ''' <summary>
        ''' Serialized as a DetallesCancelacion wrapper holding one element per DetalleCancelacion.
        ''' A Nothing array becomes a nil wrapper, and an empty array becomes an empty wrapper.
        ''' </summary>
        Private detallesCancelacionField() As DetalleCancelacion
        Private mensajeErrorField As String
        Private operacionExitosaField As Boolean
        Private operacionExitosaFieldSpecified As Boolean
        Private referenciaField As String

        ''' <summary>
        ''' XmlSerializer needs a public parameterless constructor to create the object while
        ''' reading. Declaring it explicitly keeps it available even if other constructors are
        ''' added, since that would remove the implicit one.
        ''' </summary>
        Public Sub New()
        End Sub

        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=True)>
        Public Property DetallesCancelacion() As DetalleCancelacion()
            Get
                Return Me.detallesCancelacionField
            End Get
            Set(ByVal value As DetalleCancelacion())
                Me.detallesCancelacionField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property MensajeError() As String
            Get
                Return Me.mensajeErrorField
            End Get
            Set(ByVal value As String)
                Me.mensajeErrorField = value
            End Set
        End Property

        ''' <summary>
        ''' Written only when OperacionExitosaSpecified is True. After reading, a False value may
        ''' simply mean the element was absent.
        ''' </summary>
        Public Property OperacionExitosa() As Boolean
            Get
                Return Me.operacionExitosaField
            End Get
            Set(ByVal value As Boolean)
                Me.operacionExitosaField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property OperacionExitosaSpecified() As Boolean
            Get
                Return Me.operacionExitosaFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.operacionExitosaFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Referencia is the only identifying value in this class. It is a nullable string, so a
        ''' nil element reads back as Nothing and should be checked before use.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property Referencia() As String
            Get
                Return Me.referenciaField
            End Get
            Set(ByVal value As String)
                Me.referenciaField = value
            End Set
        End Property
    End Class
End Namespace
