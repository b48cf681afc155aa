' Stand-in for the CAD host's automation library INFITF: its documents. It makes no
' geometry: an export file names its source document and the format.
Public Class Documents
    Public Function Open(FileName As String) As Document
        If Not IO.File.Exists(FileName) Then Throw New IO.FileNotFoundException("No such document.", FileName)
        Return New Document(FileName)
    End Function
End Class

Public Class Document
    Private ReadOnly FullName As String

    Friend Sub New(fileName As String)
        FullName = fileName
    End Sub

    Public Sub ExportData(FileName As String, Format As String)
        IO.File.WriteAllText(FileName, FullName & " exported as " & Format & Environment.NewLine)
    End Sub

    Public Sub Close()
    End Sub
End Class
