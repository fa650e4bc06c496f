''' <summary>
''' Exposes ApplicationPath, computed once from the executing assembly's file location by
''' ReturnPathFromFile.
''' </summary>
Module Global_Variables

    Public ApplicationPath As String = ReturnPathFromFile(System.Reflection.Assembly.GetExecutingAssembly().Location)

End Module
