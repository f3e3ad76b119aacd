' Wraps one Relacionados object together with an error message and an OperacionExitosa flag paired
' with its Specified switch. It stands on its own rather than deriving from RespuestaBase.
Namespace WSFEL

    ''' <comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>
    Public Class RespuestaRelacionados

        Private mensajeErrorField As String

        ''' <summary>
        ''' This reads as False when the element is missing. OperacionExitosaSpecified tells that
        ''' case apart from a reported failure.
        ''' </summary>
        Private operacionExitosaField As Boolean

        Private operacionExitosaFieldSpecified As Boolean

        ''' <summary>
        ''' A Nothing value is written as a nil Relacionados element. After reading, Nothing means
        ''' the element was nil or absent, so check it before reaching into its UUID arrays.
        ''' </summary>
        Private relacionadosField As Relacionados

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
        Public Property Relacionados() As Relacionados
            Get
                Return Me.relacionadosField
            End Get
            Set(ByVal value As Relacionados)
                Me.relacionadosField = value
            End Set
        End Property
    End Class
End Namespace
