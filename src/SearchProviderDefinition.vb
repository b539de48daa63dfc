''' <summary>
''' A search provider being recorded: Url is the search page, Template the query URL with the
''' search term replaced, ShortName and Description name it in the list.
''' </summary>
Public Structure SearchProviderDefinition
    Public Description As String
    Public Domain As String
    Public ShortName As String
    Public Template As String
    Public Url As String
End Structure
