' Base type for responses that share a code, an error message, a detailed error message and a
' success flag. RespuestaAceptacionRechazo and RespuestaPeticionesPendientes inherit from it. The
' two XmlInclude attributes register those subclasses with XmlSerializer, so a serializer built
' for this type can also handle them. Any further subclass that must travel as a RespuestaBase
' needs its own XmlInclude entry here, or serializing it through this type fails.
Namespace WSFEL

    ''' <comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios"),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaAceptacionRechazo)),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaPeticionesPendientes))>
    Public Class RespuestaBase

        ''' <summary>
        ''' CodigoRespuesta and both message strings are nullable elements. Nothing is written as
        ''' nil and read back as Nothing, and the class does not check any relation between them and
        ''' the success flag.
        ''' </summary>
        Private codigoRespuestaField As String

        Private mensajeErrorField As String

        Private mensajeErrorDetalladoField As String

        ''' <summary>
        ''' A missing element leaves this False, which looks the same as a reported failure. Check
        ''' OperacionExitosaSpecified to tell the two cases apart.
        ''' </summary>
        Private operacionExitosaField As Boolean

        ''' <summary>
        ''' Not written as an element of its own, but XmlSerializer uses it as the presence switch
        ''' for OperacionExitosa. When it is False on writing, the success element is left out
        ''' entirely.
        ''' </summary>
        Private operacionExitosaFieldSpecified As Boolean

        ''' <comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property CodigoRespuesta() As String
            Get
                Return Me.codigoRespuestaField
            End Get
            Set(ByVal value As String)
                Me.codigoRespuestaField = value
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
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property MensajeErrorDetallado() As String
            Get
                Return Me.mensajeErrorDetalladoField
            End Get
            Set(ByVal value As String)
                Me.mensajeErrorDetalladoField = value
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
    End Class
End Namespace
