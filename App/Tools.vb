''' <summary>
''' Returns the running assembly's folder by cutting the first module's file name off its full path,
''' which leaves the trailing separator for appending file names.
''' </summary>
Public Class Tools

    Public Shared Function GetPath() As String
        Dim mainModule As System.Reflection.Module = System.Reflection.Assembly.GetExecutingAssembly.GetModules()(0)
        Dim nameLength = mainModule.Name.Length
        Dim path = mainModule.FullyQualifiedName
        path = path.Remove(path.Length - nameLength, nameLength)
        Return path
    End Function

End Class
