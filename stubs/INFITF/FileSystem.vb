' Stand-in for the CAD host's automation library INFITF: its file system, which lists
' the real folders.
Public Class FileSystem
    Public Function GetFolder(Path As String) As Folder
        Return New Folder(Path)
    End Function
End Class

Public Class Folder
    Public ReadOnly Property Path As String

    Friend Sub New(folderPath As String)
        _Path = folderPath
    End Sub

    Public ReadOnly Property Files As List(Of File)
        Get
            Return IO.Directory.GetFiles(Path).Select(Function(filePath) New File(IO.Path.GetFileName(filePath))).ToList()
        End Get
    End Property
End Class

Public Class File
    Public ReadOnly Property Name As String

    Friend Sub New(fileName As String)
        _Name = fileName
    End Sub
End Class
