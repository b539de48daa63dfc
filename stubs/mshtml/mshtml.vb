' Stand-in for the Internet Explorer HTML engine's interop types (namespace mshtml). The engine is a
' renderer and is not rebuilt here: only the types and members the program names are declared, so the
' code compiles. Nothing implements them (Mono's WebBrowser gives no engine document), so the
' program's casts of Document.DomDocument fail at run time where its own guards catch them.
Namespace mshtml

    Public Interface IHTMLDocument2
        ReadOnly Property selection As IHTMLSelectionObject
        Property domain As String
    End Interface

    ''' <summary>
    ''' This is a plain interface. The interop assembly's HTMLDocument carries a CoClass attribute,
    ''' so New HTMLDocument creates an engine document there, which this declaration cannot do.
    ''' </summary>
    Public Interface HTMLDocument
        Function getElementsByTagName(v As String) As IHTMLElementCollection
    End Interface

    Public Interface IHTMLSelectionObject
        Function createRange() As Object
        Sub empty()
    End Interface

    Public Interface IHTMLTxtRange
        Property text As String
        ReadOnly Property htmlText As String
        Function findText(text As String, count As Integer, flags As Integer) As Boolean
        Sub [select]()
        Sub collapse(start As Boolean)
        Sub pasteHTML(html As String)
    End Interface

    Public Interface IHTMLElementCollection
        Inherits IEnumerable
    End Interface

    Public Interface IHTMLElement
        Function getAttribute(strAttributeName As String, lFlags As Integer) As Object
    End Interface

    Public Interface IHTMLInputElement
        Property value As String
    End Interface

    Public Interface IHTMLEventObj
    End Interface

    ''' <summary>
    ''' In the interop assembly these members carry DispIds, and a sink implementing them is called
    ''' through the document's connection point. These carry none, and nothing here ever calls them.
    ''' </summary>
    Public Interface HTMLDocumentEvents2
        Sub onactivate(pEvtObj As IHTMLEventObj)
        Sub onafterupdate(pEvtObj As IHTMLEventObj)
        Function onbeforeactivate(pEvtObj As IHTMLEventObj) As Boolean
        Function onbeforedeactivate(pEvtObj As IHTMLEventObj) As Boolean
        Sub onbeforeeditfocus(pEvtObj As IHTMLEventObj)
        Function onbeforeupdate(pEvtObj As IHTMLEventObj) As Boolean
        Sub oncellchange(pEvtObj As IHTMLEventObj)
        Function onclick(pEvtObj As IHTMLEventObj) As Boolean
        Function oncontextmenu(pEvtObj As IHTMLEventObj) As Boolean
        Function oncontrolselect(pEvtObj As IHTMLEventObj) As Boolean
        Sub ondataavailable(pEvtObj As IHTMLEventObj)
        Sub ondatasetchanged(pEvtObj As IHTMLEventObj)
        Sub ondatasetcomplete(pEvtObj As IHTMLEventObj)
        Function ondblclick(pEvtObj As IHTMLEventObj) As Boolean
        Sub ondeactivate(pEvtObj As IHTMLEventObj)
        Function ondragstart(pEvtObj As IHTMLEventObj) As Boolean
        Function onerrorupdate(pEvtObj As IHTMLEventObj) As Boolean
        Sub onfocusin(pEvtObj As IHTMLEventObj)
        Sub onfocusout(pEvtObj As IHTMLEventObj)
        Function onhelp(pEvtObj As IHTMLEventObj) As Boolean
        Sub onkeydown(pEvtObj As IHTMLEventObj)
        Function onkeypress(pEvtObj As IHTMLEventObj) As Boolean
        Sub onkeyup(pEvtObj As IHTMLEventObj)
        Sub onmousedown(pEvtObj As IHTMLEventObj)
        Sub onmousemove(pEvtObj As IHTMLEventObj)
        Sub onmouseout(pEvtObj As IHTMLEventObj)
        Sub onmouseover(pEvtObj As IHTMLEventObj)
        Sub onmouseup(pEvtObj As IHTMLEventObj)
        Function onmousewheel(pEvtObj As IHTMLEventObj) As Boolean
        Sub onpropertychange(pEvtObj As IHTMLEventObj)
        Sub onreadystatechange(pEvtObj As IHTMLEventObj)
        Sub onrowenter(pEvtObj As IHTMLEventObj)
        Function onrowexit(pEvtObj As IHTMLEventObj) As Boolean
        Sub onrowsdelete(pEvtObj As IHTMLEventObj)
        Sub onrowsinserted(pEvtObj As IHTMLEventObj)
        Sub onselectionchange(pEvtObj As IHTMLEventObj)
        Function onselectstart(pEvtObj As IHTMLEventObj) As Boolean
        Function onstop(pEvtObj As IHTMLEventObj) As Boolean
    End Interface

End Namespace
