' Stand-in for the program's hidden-string store, which is not in the source. It decodes nothing
' and holds no text: both calls are one lookup that gives the id back as its text, so every hidden
' text shows as its id (616406448 -> "616406448") and distinct ids stay distinct keys.
Friend Module StringResources

    Public Function GetString(ByVal id As Integer) As String
        Return id.ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

    Public Function acl(ByVal id As Integer) As String
        Return GetString(id)
    End Function

End Module
