' Holds one entry of a response as three nullable strings, EstatusUUID, Respuesta and UUID, which
' XmlSerializer reads and writes as elements in the namespace set on the type. Instances are the
' items of RespuestaAceptacionRechazo.Folios. The class keeps no rules of its own, so any string,
' whether empty or Nothing, is stored as given.
Namespace WSFEL

    ''' <comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>
    Public Class FolioRespuesta

        ''' <summary>
        ''' Every field is a reference type, so there is no Specified flag. Because IsNullable is
        ''' set on each property, a Nothing value is written as an element marked xsi:nil instead of
        ''' being left out.
        ''' </summary>
        Private estatusUUIDField As String

        Private respuestaField As String

        Private uUIDField As String

        ''' <comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property EstatusUUID() As String
            Get
                Return Me.estatusUUIDField
            End Get
            Set(ByVal value As String)
                Me.estatusUUIDField = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property Respuesta() As String
            Get
                Return Me.respuestaField
            End Get
            Set(ByVal value As String)
                Me.respuestaField = value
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
