' Stand-in for the program's hidden-string table, which is not among the project's files: it
' decodes nothing and returns String.Empty for every id.
Namespace App.Interop
Public NotInheritable Class ProcessMemory

    Public Shared Function DecryptString(ByVal id As Integer) As String
        Return String.Empty
    End Function

End Class
End Namespace
