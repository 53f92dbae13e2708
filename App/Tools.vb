Public Class Tools

    Public Shared Function GetPath() As String
        Dim dll = System.Reflection.Assembly.GetExecutingAssembly
        Dim module1 As System.Reflection.Module = dll.GetModules()(0)
        Dim len = module1.Name.Length
        Dim str = module1.FullyQualifiedName
        ' Strips the module file name, leaving the folder with its trailing separator.
        str = str.Remove(str.Length - len, len)
        Return str
    End Function

End Class
