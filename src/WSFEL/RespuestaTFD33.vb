' Holds the result of an operation: response and confirmation codes, two error messages, a
' remaining-credit count, a PDF string, an XML string and a nested Timbre33. Strings and the
' Timbre33 reference use nil elements for Nothing, while the Integer and Boolean members rely on
' Specified flags for presence. It repeats RespuestaBase's members instead of inheriting them, so
' it is not part of that type's XmlInclude group.
Namespace WSFEL

    ''' <comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>
    Public Class RespuestaTFD33

        Private codigoConfirmacionField As String

        Private codigoRespuestaField As String

        ''' <summary>
        ''' This is 0 when absent. Check CreditosRestantesSpecified before treating 0 as a real
        ''' count.
        ''' </summary>
        Private creditosRestantesField As Integer

        ''' <summary>
        ''' Must be True when building this object for CreditosRestantes to be written.
        ''' XmlSerializer sets it while reading only if the element was there.
        ''' </summary>
        Private creditosRestantesFieldSpecified As Boolean

        Private mensajeErrorField As String

        Private mensajeErrorDetalladoField As String

        ''' <summary>
        ''' False by default, so a response without this element looks like a failure.
        ''' OperacionExitosaSpecified separates the two cases.
        ''' </summary>
        Private operacionExitosaField As Boolean

        Private operacionExitosaFieldSpecified As Boolean

        ''' <summary>
        ''' PDFResultado is a plain string, and this class does no encoding or decoding of its
        ''' content.
        ''' </summary>
        Private pDFResultadoField As String

        ''' <summary>
        ''' A nested Timbre33 element that is written as nil when Nothing. On reading, Nothing means
        ''' it was nil or absent, so check it before reading its UUID or date.
        ''' </summary>
        Private timbreField As Timbre33

        ''' <summary>
        ''' Stored as text. When serialized, any markup in it is escaped as element content rather
        ''' than embedded as child elements.
        ''' </summary>
        Private xMLResultadoField As String

        ''' <comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property CodigoConfirmacion() As String
            Get
                Return Me.codigoConfirmacionField
            End Get
            Set(ByVal value As String)
                Me.codigoConfirmacionField = value
            End Set
        End Property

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
        Public Property CreditosRestantes() As Integer
            Get
                Return Me.creditosRestantesField
            End Get
            Set(ByVal value As Integer)
                Me.creditosRestantesField = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property CreditosRestantesSpecified() As Boolean
            Get
                Return Me.creditosRestantesFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.creditosRestantesFieldSpecified = value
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

        ''' <comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property PDFResultado() As String
            Get
                Return Me.pDFResultadoField
            End Get
            Set(ByVal value As String)
                Me.pDFResultadoField = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property Timbre() As Timbre33
            Get
                Return Me.timbreField
            End Get
            Set(ByVal value As Timbre33)
                Me.timbreField = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property XMLResultado() As String
            Get
                Return Me.xMLResultadoField
            End Get
            Set(ByVal value As String)
                Me.xMLResultadoField = value
            End Set
        End Property
    End Class
End Namespace
