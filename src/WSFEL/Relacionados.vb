' Groups the result for one queried UUID: a result string, the queried UUID string, and two arrays
' of UUID objects under UuidsRelacionadosHijos and UuidsRelacionadosPadres. It travels as the
' Relacionados element of RespuestaRelacionados. All four members are reference types, so absence
' or Nothing shows up as a nil element rather than through Specified flags.
Namespace WSFEL

    ''' <comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>
    Public Class Relacionados

        Private resultadoField As String

        Private uuidConsultadoField As String

        ''' <summary>
        ''' This array is written as a wrapper element whose items are UUID elements. With
        ''' IsNullable, a Nothing array becomes a nil wrapper and an empty array gives an empty
        ''' wrapper, so after reading, "no entries" can appear as either Nothing or zero length.
        ''' </summary>
        Private uuidsRelacionadosHijosField() As UUID

        ''' <summary>
        ''' This follows the same wrapper and nil rules as the array above. The two arrays are
        ''' filled independently, and nothing here relates their lengths or contents.
        ''' </summary>
        Private uuidsRelacionadosPadresField() As UUID

        ''' <comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property Resultado() As String
            Get
                Return Me.resultadoField
            End Get
            Set(ByVal value As String)
                Me.resultadoField = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property UuidConsultado() As String
            Get
                Return Me.uuidConsultadoField
            End Get
            Set(ByVal value As String)
                Me.uuidConsultadoField = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=True)>
        Public Property UuidsRelacionadosHijos() As UUID()
            Get
                Return Me.uuidsRelacionadosHijosField
            End Get
            Set(ByVal value As UUID())
                Me.uuidsRelacionadosHijosField = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=True)>
        Public Property UuidsRelacionadosPadres() As UUID()
            Get
                Return Me.uuidsRelacionadosPadresField
            End Get
            Set(ByVal value As UUID())
                Me.uuidsRelacionadosPadresField = value
            End Set
        End Property
    End Class
End Namespace
