' Reports the validation of one RFC string through four Boolean results (Cancelado, RFCLocalizado,
' Subcontratacion and UnidadSNCF) plus an error message. Each Boolean has a Specified partner, so
' each answer has three states: absent, False or True. The class has no success flag of its own,
' and MensajeError is its only error channel.
Namespace WSFEL

    ''' <comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>
    Public Class RespuestaValidacionRFC

        ''' <summary>
        ''' Defaults to False when the element is missing. A False value alone therefore does not
        ''' show that False was received.
        ''' </summary>
        Private canceladoField As Boolean

        ''' <summary>
        ''' XmlSerializer sets this to True only when Cancelado was read. It also checks the flag
        ''' before writing Cancelado.
        ''' </summary>
        Private canceladoFieldSpecified As Boolean

        Private mensajeErrorField As String

        ''' <summary>
        ''' The RFC string as received. This class does not check its format.
        ''' </summary>
        Private rFCField As String

        ''' <summary>
        ''' Read RFCLocalizadoSpecified first. For example, Specified False with value False means
        ''' no answer, while Specified True with value False is an explicit negative.
        ''' </summary>
        Private rFCLocalizadoField As Boolean

        Private rFCLocalizadoFieldSpecified As Boolean

        ''' <summary>
        ''' Subcontratacion and UnidadSNCF follow the same pairing. The four Booleans are
        ''' independent, and no combination of them is rejected here.
        ''' </summary>
        Private subcontratacionField As Boolean

        Private subcontratacionFieldSpecified As Boolean

        Private unidadSNCFField As Boolean

        ''' <summary>
        ''' Not written as an element of its own. XmlSerializer uses it to include or skip
        ''' UnidadSNCF when writing, and sets it to True when reading finds that element.
        ''' </summary>
        Private unidadSNCFFieldSpecified As Boolean

        ''' <comentarios/>
        Public Property Cancelado() As Boolean
            Get
                Return Me.canceladoField
            End Get
            Set(ByVal value As Boolean)
                Me.canceladoField = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property CanceladoSpecified() As Boolean
            Get
                Return Me.canceladoFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.canceladoFieldSpecified = value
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
        Public Property RFC() As String
            Get
                Return Me.rFCField
            End Get
            Set(ByVal value As String)
                Me.rFCField = value
            End Set
        End Property

        ''' <comentarios/>
        Public Property RFCLocalizado() As Boolean
            Get
                Return Me.rFCLocalizadoField
            End Get
            Set(ByVal value As Boolean)
                Me.rFCLocalizadoField = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property RFCLocalizadoSpecified() As Boolean
            Get
                Return Me.rFCLocalizadoFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.rFCLocalizadoFieldSpecified = value
            End Set
        End Property

        ''' <comentarios/>
        Public Property Subcontratacion() As Boolean
            Get
                Return Me.subcontratacionField
            End Get
            Set(ByVal value As Boolean)
                Me.subcontratacionField = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property SubcontratacionSpecified() As Boolean
            Get
                Return Me.subcontratacionFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.subcontratacionFieldSpecified = value
            End Set
        End Property

        ''' <comentarios/>
        Public Property UnidadSNCF() As Boolean
            Get
                Return Me.unidadSNCFField
            End Get
            Set(ByVal value As Boolean)
                Me.unidadSNCFField = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property UnidadSNCFSpecified() As Boolean
            Get
                Return Me.unidadSNCFFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.unidadSNCFFieldSpecified = value
            End Set
        End Property
    End Class
End Namespace
