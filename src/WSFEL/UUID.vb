' Represents one entry with an issuer RFC, a receiver RFC and a uuid string. It is the item type
' of both UUID arrays in Relacionados. All three members are nullable strings written as nil when
' Nothing.
Namespace WSFEL

    ''' <comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>
    Public Class UUID

        Private rfcEmisorField As String

        Private rfcReceptorField As String

        ''' <summary>
        ''' The property Uuid differs from the class name UUID only by letter case. Visual Basic
        ''' ignores case in names, but the XML element keeps the casing Uuid, and the received XML
        ''' must match it exactly.
        ''' </summary>
        Private uuidField As String

        ''' <comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property RfcEmisor() As String
            Get
                Return Me.rfcEmisorField
            End Get
            Set(ByVal value As String)
                Me.rfcEmisorField = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property RfcReceptor() As String
            Get
                Return Me.rfcReceptorField
            End Get
            Set(ByVal value As String)
                Me.rfcReceptorField = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property Uuid() As String
            Get
                Return Me.uuidField
            End Get
            Set(ByVal value As String)
                Me.uuidField = value
            End Set
        End Property
    End Class
End Namespace
