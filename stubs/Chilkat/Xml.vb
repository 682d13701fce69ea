' Stand-in for Chilkat.Xml: the small XML tree the tax-export index.xml is built with, over System.Xml.
Imports System.Xml

Namespace Chilkat

    Public Class Xml

        ''' <summary>The DOCTYPE line written before the root element.</summary>
        Public Property DocType As String = ""

        Private ReadOnly _doc As XmlDocument
        Private _element As XmlElement

        Public Sub New()
            _doc = New XmlDocument()
            _element = _doc.CreateElement("root")
            _doc.AppendChild(_element)
        End Sub

        Private Sub New(doc As XmlDocument, element As XmlElement)
            _doc = doc
            _element = element
        End Sub

        Public Property Tag As String
            Get
                Return _element.Name
            End Get
            Set(value As String)
                Dim renamed As XmlElement = _doc.CreateElement(value)
                While _element.HasChildNodes
                    renamed.AppendChild(_element.FirstChild)
                End While
                _element.ParentNode.ReplaceChild(renamed, _element)
                _element = renamed
            End Set
        End Property

        ''' <summary>Appends a child element with the given text and returns it.</summary>
        Public Function NewChild(tag As String, content As String) As Xml
            Dim child As XmlElement = _doc.CreateElement(tag)
            If Not String.IsNullOrEmpty(content) Then child.InnerText = content
            _element.AppendChild(child)
            Return New Xml(_doc, child)
        End Function

        ''' <summary>
        ''' This returns the new child, but Chilkat's NewChild2 adds the child without returning it.
        ''' </summary>
        Public Function NewChild2(tag As String, content As String) As Xml
            Return NewChild(tag, content)
        End Function

        Public Function GetXml() As String
            Dim sb As New Text.StringBuilder()
            sb.AppendLine("<?xml version=""1.0"" encoding=""utf-8"" ?>")
            If Not String.IsNullOrEmpty(DocType) Then sb.AppendLine(DocType)
            Dim settings As New XmlWriterSettings With {.Indent = True, .OmitXmlDeclaration = True}
            Using w As XmlWriter = XmlWriter.Create(sb, settings)
                _element.WriteTo(w)
            End Using
            sb.AppendLine()
            Return sb.ToString()
        End Function

        Public Function SaveXml(path As String) As Boolean
            Try
                IO.File.WriteAllText(path, GetXml(), New Text.UTF8Encoding(False))
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

    End Class

End Namespace
