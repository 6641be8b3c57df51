' Stands in for MSXML2 (Microsoft XML Core Services 3.0), the Windows COM library the program keeps
' its XML files with. It can't be had here, so this is a small working replacement on System.Xml
' with only the members the program calls. As MSXML does by default, text that is only white space
' is dropped on load, save adds no indentation, and external entities are never resolved.
Namespace MSXML2

    Public Interface IXMLDOMNode
        ReadOnly Property nodeName As String
        Property text As String
        ReadOnly Property childNodes As IXMLDOMNodeList
        ReadOnly Property hasChildNodes As Boolean
        Function appendChild(ByVal newChild As IXMLDOMNode) As IXMLDOMNode
        Function removeChild(ByVal childNode As IXMLDOMNode) As IXMLDOMNode
        Function replaceChild(ByVal newChild As IXMLDOMNode, ByVal oldChild As IXMLDOMNode) As IXMLDOMNode
        Function insertBefore(ByVal newChild As IXMLDOMNode, ByVal refChild As IXMLDOMNode) As IXMLDOMNode
    End Interface

    Public Interface IXMLDOMElement
        Inherits IXMLDOMNode
        Function getAttribute(ByVal name As String) As String
        Sub setAttribute(ByVal name As String, ByVal value As String)
    End Interface

    Public Interface IXMLDOMAttribute
        Inherits IXMLDOMNode
    End Interface

    Public Interface IXMLDOMNodeList
        ReadOnly Property length As Integer
        Function item(ByVal index As Integer) As IXMLDOMNode
        Function nextNode() As IXMLDOMNode
    End Interface

    ''' <summary>
    ''' One wrapper for every kind of node, so that a node read through a list can be taken as an
    ''' element, as the program's fields do.
    ''' </summary>
    Public Class DOMNode
        Implements IXMLDOMElement

        Friend ReadOnly node As XmlNode

        Friend Sub New(ByVal node As XmlNode)
            Me.node = node
        End Sub

        Friend Shared Function Wrap(ByVal node As XmlNode) As DOMNode
            If node Is Nothing Then Return Nothing
            Return New DOMNode(node)
        End Function

        Public ReadOnly Property nodeName As String Implements IXMLDOMNode.nodeName
            Get
                Return node.Name
            End Get
        End Property

        ''' <summary>
        ''' Reads all descendant text; setting it replaces the children with that text.
        ''' </summary>
        Public Property text As String Implements IXMLDOMNode.text
            Get
                Return node.InnerText
            End Get
            Set(ByVal value As String)
                node.InnerText = value
            End Set
        End Property

        Public ReadOnly Property childNodes As IXMLDOMNodeList Implements IXMLDOMNode.childNodes
            Get
                Return New DOMNodeList(node.ChildNodes)
            End Get
        End Property

        Public ReadOnly Property hasChildNodes As Boolean Implements IXMLDOMNode.hasChildNodes
            Get
                Return node.HasChildNodes
            End Get
        End Property

        ''' <summary>
        ''' Nothing when the node is not an element or has no such attribute.
        ''' </summary>
        Public Function getAttribute(ByVal name As String) As String Implements IXMLDOMElement.getAttribute
            Dim element As XmlElement = TryCast(node, XmlElement)
            If element Is Nothing OrElse Not element.HasAttribute(name) Then Return Nothing
            Return element.GetAttribute(name)
        End Function

        Public Sub setAttribute(ByVal name As String, ByVal value As String) Implements IXMLDOMElement.setAttribute
            DirectCast(node, XmlElement).SetAttribute(name, value)
        End Sub

        Public Function appendChild(ByVal newChild As IXMLDOMNode) As IXMLDOMNode Implements IXMLDOMNode.appendChild
            node.AppendChild(DirectCast(newChild, DOMNode).node)
            Return newChild
        End Function

        Public Function removeChild(ByVal childNode As IXMLDOMNode) As IXMLDOMNode Implements IXMLDOMNode.removeChild
            node.RemoveChild(DirectCast(childNode, DOMNode).node)
            Return childNode
        End Function

        ''' <summary>
        ''' Replacing a node with itself leaves it where it is.
        ''' </summary>
        Public Function replaceChild(ByVal newChild As IXMLDOMNode, ByVal oldChild As IXMLDOMNode) As IXMLDOMNode Implements IXMLDOMNode.replaceChild
            Dim newNode As XmlNode = DirectCast(newChild, DOMNode).node
            Dim oldNode As XmlNode = DirectCast(oldChild, DOMNode).node
            If newNode IsNot oldNode Then node.ReplaceChild(newNode, oldNode)
            Return oldChild
        End Function

        ''' <summary>
        ''' With no reference node the new node goes last.
        ''' </summary>
        Public Function insertBefore(ByVal newChild As IXMLDOMNode, ByVal refChild As IXMLDOMNode) As IXMLDOMNode Implements IXMLDOMNode.insertBefore
            Dim refNode As XmlNode = Nothing
            If refChild IsNot Nothing Then refNode = DirectCast(refChild, DOMNode).node
            node.InsertBefore(DirectCast(newChild, DOMNode).node, refNode)
            Return newChild
        End Function
    End Class

    ''' <summary>
    ''' The nodes as they stood when the list was made. nextNode walks them from the first and gives
    ''' Nothing after the last.
    ''' </summary>
    Public Class DOMNodeList
        Implements IXMLDOMNodeList

        Private ReadOnly nodes As New List(Of XmlNode)
        Private position As Integer

        Friend Sub New(ByVal list As XmlNodeList)
            For Each listed As XmlNode In list
                nodes.Add(listed)
            Next
        End Sub

        Public ReadOnly Property length As Integer Implements IXMLDOMNodeList.length
            Get
                Return nodes.Count
            End Get
        End Property

        ''' <summary>
        ''' Nothing outside 0 to length - 1.
        ''' </summary>
        Public Function item(ByVal index As Integer) As IXMLDOMNode Implements IXMLDOMNodeList.item
            If index < 0 OrElse index >= nodes.Count Then Return Nothing
            Return DOMNode.Wrap(nodes(index))
        End Function

        Public Function nextNode() As IXMLDOMNode Implements IXMLDOMNodeList.nextNode
            position += 1
            Return item(position - 1)
        End Function
    End Class

    <System.Runtime.InteropServices.ProgId("MSXML2.DOMDocument.3.0")>
    Public Class DOMDocument

        Private ReadOnly document As New XmlDocument() With {.XmlResolver = Nothing}

        ''' <summary>
        ''' Kept for the callers that set it; external entities are never resolved either way.
        ''' </summary>
        Public Property resolveExternals As Boolean

        ''' <summary>
        ''' False, and an empty document, when the file is missing or is not well-formed XML.
        ''' </summary>
        Public Function load(ByVal path As String) As Boolean
            Try
                document.Load(path)
                Return True
            Catch ex As Exception
                document.RemoveAll()
                Return False
            End Try
        End Function

        Public Function loadXML(ByVal xml As String) As Boolean
            Try
                document.LoadXml(xml)
                Return True
            Catch ex As XmlException
                document.RemoveAll()
                Return False
            End Try
        End Function

        Public Sub save(ByVal path As String)
            Using writer As XmlWriter = XmlWriter.Create(path, New XmlWriterSettings With {.Indent = False})
                document.Save(writer)
            End Using
        End Sub

        Public Function selectNodes(ByVal xpath As String) As IXMLDOMNodeList
            Return New DOMNodeList(document.SelectNodes(xpath))
        End Function

        Public ReadOnly Property documentElement As IXMLDOMElement
            Get
                Return DOMNode.Wrap(document.DocumentElement)
            End Get
        End Property

        Public Function createElement(ByVal tagName As String) As IXMLDOMElement
            Return DOMNode.Wrap(document.CreateElement(tagName))
        End Function
    End Class

End Namespace
