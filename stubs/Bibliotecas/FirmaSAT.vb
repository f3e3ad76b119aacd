' Stand-in for the FirmaSAT library: only the two Sat calls that VelneNix makes, reading
' attributes of a CFDI file.
Imports System.IO
Imports System.Xml

Namespace FirmaSAT

    Public Class Sat

        ''' <summary>
        ''' The value of attributeName on the first element whose name as written (with its prefix,
        ''' such as "cfdi:Receptor") is elementName; "" when the file, the element or the attribute
        ''' is missing.
        ''' </summary>
        Public Shared Function GetXmlAttribute(ByVal xmlFile As String, ByVal attributeName As String, ByVal elementName As String) As String
            Try
                Using lector As XmlReader = XmlReader.Create(xmlFile)
                    While lector.Read()
                        If lector.NodeType = XmlNodeType.Element AndAlso lector.Name = elementName Then
                            Return If(lector.GetAttribute(attributeName), "")
                        End If
                    End While
                End Using
            Catch ex As Exception
            End Try
            Return ""
        End Function

        ''' <summary>
        ''' "||", then the values of every attribute in document order joined by "|", then "||";
        ''' "" when the file cannot be read.
        ''' </summary>
        Public Shared Function MakePipeStringFromXml(ByVal xmlFile As String) As String
            Dim valores As New List(Of String)
            Try
                Using lector As XmlReader = XmlReader.Create(xmlFile)
                    While lector.Read()
                        If lector.NodeType = XmlNodeType.Element AndAlso lector.MoveToFirstAttribute() Then
                            Do
                                If Not lector.Name.StartsWith("xmlns") Then valores.Add(lector.Value)
                            Loop While lector.MoveToNextAttribute()
                        End If
                    End While
                End Using
            Catch ex As Exception
                Return ""
            End Try
            Return "||" & String.Join("|", valores) & "||"
        End Function
    End Class
End Namespace
