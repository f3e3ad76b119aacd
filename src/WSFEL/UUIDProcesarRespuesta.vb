' Pairs one UUID string with a Boolean Aceptar, whose Specified partner controls whether the
' decision is written.
Namespace WSFEL

    ''' <comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>
    Public Class UUIDProcesarRespuesta

        ''' <summary>
        ''' Defaults to False. Unless AceptarSpecified is also set to True, XmlSerializer leaves
        ''' Aceptar out, so a True set on its own never reaches the XML.
        ''' </summary>
        Private aceptarField As Boolean

        ''' <summary>
        ''' When reading, this becomes True only if an Aceptar element was present. Check it before
        ''' relying on Aceptar.
        ''' </summary>
        Private aceptarFieldSpecified As Boolean

        ''' <summary>
        ''' A nullable string, written as a nil element when Nothing.
        ''' </summary>
        Private uUIDField As String

        ''' <comentarios/>
        Public Property Aceptar() As Boolean
            Get
                Return Me.aceptarField
            End Get
            Set(ByVal value As Boolean)
                Me.aceptarField = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property AceptarSpecified() As Boolean
            Get
                Return Me.aceptarFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.aceptarFieldSpecified = value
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
