' Carries a report as an array of RegistroTimbre rows, plus an Integer TotalComprobantesPeriodo,
' an error message and a success flag. The two value members have Specified switches that decide
' whether they appear in the XML and record whether they were received.
Namespace WSFEL

    ''' <comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TES.TFD.V33.Negocios")>
    Public Class RespuestaReporte

        ''' <summary>
        ''' Rows are item elements inside the ListaComprobantes wrapper. Each row has its own
        ''' FechaTimbrado and NoFila Specified flags, which must be checked separately.
        ''' </summary>
        Private listaComprobantesField() As RegistroTimbre

        Private mensajeErrorField As String

        ''' <summary>
        ''' This is False when the element is absent. Read it together with
        ''' OperacionExitosaSpecified before treating the response as failed.
        ''' </summary>
        Private operacionExitosaField As Boolean

        Private operacionExitosaFieldSpecified As Boolean

        ''' <summary>
        ''' Held separately from ListaComprobantes, and nothing requires it to equal the array
        ''' length. A total of 250 alongside 50 rows is accepted as it is.
        ''' </summary>
        Private totalComprobantesPeriodoField As Integer

        ''' <summary>
        ''' If this is False after reading, the total was not sent, and the 0 in
        ''' TotalComprobantesPeriodo is only the default.
        ''' </summary>
        Private totalComprobantesPeriodoFieldSpecified As Boolean

        ''' <comentarios/>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=True)>
        Public Property ListaComprobantes() As RegistroTimbre()
            Get
                Return Me.listaComprobantesField
            End Get
            Set(ByVal value As RegistroTimbre())
                Me.listaComprobantesField = value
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
        Public Property TotalComprobantesPeriodo() As Integer
            Get
                Return Me.totalComprobantesPeriodoField
            End Get
            Set(ByVal value As Integer)
                Me.totalComprobantesPeriodoField = value
            End Set
        End Property

        ''' <comentarios/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property TotalComprobantesPeriodoSpecified() As Boolean
            Get
                Return Me.totalComprobantesPeriodoFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.totalComprobantesPeriodoFieldSpecified = value
            End Set
        End Property
    End Class
End Namespace
