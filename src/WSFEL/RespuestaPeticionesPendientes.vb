' Extends RespuestaBase with a UUIDs string array. It can be reached through a RespuestaBase
' because that type lists it with XmlInclude.
Namespace WSFEL

    ''' <comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>
    Public Class RespuestaPeticionesPendientes
        Inherits RespuestaBase

        ''' <summary>
        ''' Each string is written as an item element in the array namespace named by XmlArrayItem,
        ''' not in the type's own namespace. Changing that attribute means received items no longer
        ''' match and are not read.
        ''' </summary>
        Private uUIDsField() As String

        ''' <comentarios/>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=True),
         System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.microsoft.com/2003/10/Serialization/Arrays")>
        Public Property UUIDs() As String()
            Get
                Return Me.uUIDsField
            End Get
            Set(ByVal value As String())
                Me.uUIDsField = value
            End Set
        End Property
    End Class
End Namespace
