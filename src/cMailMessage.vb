''' <summary>
''' Empty message class, marked Serializable so binary serialization accepts its instances.
''' </summary>
<Serializable()> _
Public Class cMailMessage

End Class
