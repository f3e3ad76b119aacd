Namespace WSFEL

    ''' <summary>
    ''' One document to cancel in the CancelarCFDI and CancelarCFDIConValidacion lists. Total is
    ''' written only while TotalSpecified is True.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>
    Public Class DetalleCFDICancelacion

        ''' <summary>
        ''' Backing fields for the serialized properties below. XmlSerializer writes the elements in
        ''' the order the properties are declared, which here is alphabetical, and a data-contract
        ''' service reads them in that order by default, so a new property belongs in its
        ''' alphabetical place.
        ''' </summary>
        Private folioSustitucionField As String

        Private motivoField As String

        Private rFCReceptorField As String

        Private totalField As Decimal

        ''' <summary>
        ''' XmlSerializer sets this when it reads a Total element, and callers set it before
        ''' sending. It is never written itself, because its property carries XmlIgnore.
        ''' </summary>
        Private totalFieldSpecified As Boolean

        Private uUIDField As String

        ''' <comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property FolioSustitucion() As String
            Get
                Return Me.folioSustitucionField
            End Get
            Set(ByVal value As String)
                Me.folioSustitucionField = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property Motivo() As String
            Get
                Return Me.motivoField
            End Get
            Set(ByVal value As String)
                Me.motivoField = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property RFCReceptor() As String
            Get
                ' Because of IsNullable, Nothing is still sent as an empty element marked xsi:nil.
                ' The local service in this document reads that as an empty RFC and answers 206
                ' for the UUID unless the stamped receptor is also empty.
                Return Me.rFCReceptorField
            End Get
            Set(ByVal value As String)
                Me.rFCReceptorField = value
            End Set
        End Property

        ''' <comentarios/>
        Public Property Total() As Decimal
            Get
                Return Me.totalField
            End Get
            Set(ByVal value As Decimal)
                ' While TotalSpecified stays False, the element is left out and the local service
                ' skips its total check. A value of 1160 still matches a stamped "1160.00" there,
                ' because it compares decimals.
                Me.totalField = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property TotalSpecified() As Boolean
            Get
                Return Me.totalFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.totalFieldSpecified = value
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
