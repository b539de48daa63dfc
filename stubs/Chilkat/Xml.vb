' Stand-in for Chilkat's XML component (Chilkat.Xml), the program's persistence layer, written over
' System.Xml.Linq from the way the program calls it. An Xml object is a cursor on one element of a
' tree; the methods ending in 2 move the cursor itself, the others return a new cursor (or Nothing
' when there is no such element). Only the members the program calls are here.
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Xml
Imports System.Xml.Linq

Namespace Chilkat
    Public Class Xml
        Implements IDisposable

        Private _node As XElement

        Public Sub New()
            _node = New XElement("unnamed")
        End Sub

        Private Sub New(node As XElement)
            _node = node
        End Sub

        Private Shared Function Wrap(node As XElement) As Xml
            If node Is Nothing Then Return Nothing
            Return New Xml(node)
        End Function

        ' The program builds its paths with backslashes.
        Private Shared Function LocalPath(file As String) As String
            If IO.Path.DirectorySeparatorChar = "/"c AndAlso file IsNot Nothing Then Return file.Replace("\"c, "/"c)
            Return file
        End Function

        ' Patterns may hold * for any run of characters; everything else is literal.
        Private Shared Function Matches(value As String, pattern As String) As Boolean
            If value Is Nothing Then value = ""
            If pattern Is Nothing Then pattern = ""
            If pattern.IndexOf("*"c) < 0 Then Return value = pattern
            Dim rx As String = "^" & Regex.Escape(pattern).Replace("\*", ".*") & "$"
            Return Regex.IsMatch(value, rx, RegexOptions.Singleline)
        End Function

        Private Shared Function TextOf(node As XElement) As String
            Dim sb As New StringBuilder()
            For Each t As XText In node.Nodes().OfType(Of XText)()
                sb.Append(t.Value)
            Next
            Return sb.ToString()
        End Function

        Private Shared Sub SetText(node As XElement, value As String)
            node.Nodes().OfType(Of XText)().ToList().ForEach(Sub(t) t.Remove())
            If Not String.IsNullOrEmpty(value) Then node.AddFirst(New XText(value))
        End Sub

        ' The elements below this one, breadth first, after the element "after" when one is given.
        Private Iterator Function BelowAfter(after As Xml) As IEnumerable(Of XElement)
            Dim queue As New Queue(Of XElement)(_node.Elements())
            Dim started As Boolean = after Is Nothing
            While queue.Count > 0
                Dim e As XElement = queue.Dequeue()
                For Each c As XElement In e.Elements()
                    queue.Enqueue(c)
                Next
                If started Then
                    Yield e
                ElseIf e Is after._node Then
                    started = True
                End If
            End While
        End Function

        Private Function FirstChildWithTag(tag As String) As XElement
            Return _node.Elements().FirstOrDefault(Function(c) c.Name.LocalName = tag)
        End Function

        Public Property Tag As String
            Get
                Return _node.Name.LocalName
            End Get
            Set(value As String)
                _node.Name = XName.Get(value)
            End Set
        End Property

        Public Property Content As String
            Get
                Return TextOf(_node)
            End Get
            Set(value As String)
                SetText(_node, value)
            End Set
        End Property

        Public ReadOnly Property NumChildren As Integer
            Get
                Return _node.Elements().Count()
            End Get
        End Property

        Public Function LoadXmlFile(path As String) As Boolean
            Try
                _node = XElement.Load(LocalPath(path))
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ' Writes the tree below the cursor's element (callers move to the root first).
        Public Function SaveXml(path As String) As Boolean
            Try
                Dim settings As New XmlWriterSettings()
                settings.Indent = True
                settings.Encoding = New UTF8Encoding(False)
                Using w As XmlWriter = XmlWriter.Create(LocalPath(path), settings)
                    _node.Save(w)
                End Using
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        Public Function FirstChild() As Xml
            Return Wrap(_node.Elements().FirstOrDefault())
        End Function

        Public Function FirstChild2() As Boolean
            Dim c As XElement = _node.Elements().FirstOrDefault()
            If c Is Nothing Then Return False
            _node = c
            Return True
        End Function

        Public Function NextSibling() As Xml
            Return Wrap(_node.ElementsAfterSelf().FirstOrDefault())
        End Function

        Public Function GetParent() As Xml
            Return Wrap(_node.Parent)
        End Function

        ' Moves the cursor to the root; returns this same cursor for the callers that use the result.
        Public Function GetRoot2() As Xml
            While _node.Parent IsNot Nothing
                _node = _node.Parent
            End While
            Return Me
        End Function

        Public Function GetChildWithTag(tag As String) As Xml
            Return Wrap(FirstChildWithTag(tag))
        End Function

        Public Function HasChildWithTag(tag As String) As Boolean
            Return FirstChildWithTag(tag) IsNot Nothing
        End Function

        Public Function HasChildWithContent(content As String) As Boolean
            Return _node.Elements().Any(Function(c) TextOf(c) = If(content, ""))
        End Function

        Public Function HasChildWithTagAndContent(tag As String, content As String) As Boolean
            Return _node.Elements().Any(Function(c) c.Name.LocalName = tag AndAlso TextOf(c) = If(content, ""))
        End Function

        Public Function GetChildContent(tag As String) As String
            Dim c As XElement = FirstChildWithTag(tag)
            If c Is Nothing Then Return Nothing
            Return TextOf(c)
        End Function

        Public Sub UpdateChildContent(tag As String, value As String)
            Dim c As XElement = FirstChildWithTag(tag)
            If c Is Nothing Then
                c = New XElement(tag)
                _node.Add(c)
            End If
            SetText(c, value)
        End Sub

        Public Function NewChild(tag As String, content As String) As Xml
            Dim c As New XElement(tag)
            SetText(c, content)
            _node.Add(c)
            Return New Xml(c)
        End Function

        ' Moves the given tree (detached or from anywhere) to be this element's last child.
        Public Function AddChildTree(tree As Xml) As Boolean
            If tree Is Nothing Then Return False
            If _node.AncestorsAndSelf().Contains(tree._node) Then Return False
            If tree._node.Parent IsNot Nothing Then tree._node.Remove()
            _node.Add(tree._node)
            Return True
        End Function

        Public Function RemoveFromTree() As Boolean
            If _node.Parent IsNot Nothing Then _node.Remove()
            Return True
        End Function

        ' Removes the element's children, attributes and content.
        Public Sub Clear()
            _node.RemoveNodes()
            _node.RemoveAttributes()
        End Sub

        Public Function GetAttrValue(name As String) As String
            Dim a As XAttribute = _node.Attribute(name)
            If a Is Nothing Then Return Nothing
            Return a.Value
        End Function

        Public Function HasAttrWithValue(name As String, value As String) As Boolean
            Dim a As XAttribute = _node.Attribute(name)
            Return a IsNot Nothing AndAlso a.Value = If(value, "")
        End Function

        Public Function AddAttribute(name As String, value As String) As Boolean
            _node.SetAttributeValue(name, If(value, ""))
            Return True
        End Function

        Public Function UpdateAttribute(name As String, value As String) As Boolean
            _node.SetAttributeValue(name, If(value, ""))
            Return True
        End Function

        Public Function SearchForAttribute(after As Xml, tag As String, attr As String, valuePattern As String) As Xml
            Return Wrap(BelowAfter(after).FirstOrDefault(Function(e) e.Name.LocalName = tag AndAlso e.Attribute(attr) IsNot Nothing AndAlso Matches(e.Attribute(attr).Value, valuePattern)))
        End Function

        Public Function SearchForContent(after As Xml, tag As String, contentPattern As String) As Xml
            Return Wrap(BelowAfter(after).FirstOrDefault(Function(e) e.Name.LocalName = tag AndAlso Matches(TextOf(e), contentPattern)))
        End Function

        Public Function SearchAllForContent(after As Xml, contentPattern As String) As Xml
            Return Wrap(BelowAfter(after).FirstOrDefault(Function(e) Matches(TextOf(e), contentPattern)))
        End Function

        ' This element and the siblings after it: the first one with a child "tag" whose content matches.
        Public Function FindNextRecord(tag As String, contentPattern As String) As Xml
            Dim e As XElement = _node
            While e IsNot Nothing
                If e.Elements().Any(Function(c) c.Name.LocalName = tag AndAlso Matches(TextOf(c), contentPattern)) Then Return New Xml(e)
                e = e.ElementsAfterSelf().FirstOrDefault()
            End While
            Return Nothing
        End Function

        ''' <summary>
        ''' Dispose does nothing in this stub. In Chilkat, Dispose releases the native object behind
        ''' the Xml instance.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
