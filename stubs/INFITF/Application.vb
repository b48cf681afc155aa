' Stand-in for the CAD host's automation library INFITF: the session that
' CreateObject("CATIA.Application") starts. No CAD program runs behind it.
Imports System.Runtime.InteropServices

<ProgId("CATIA.Application")>
Public Class Application
    ' The session that was started and has not quit, which GetObject hands back.
    Friend Shared Running As Application

    Public Property Visible As Boolean
    Public Property DisplayFileAlerts As Boolean = True
    Public ReadOnly Property FileSystem As New FileSystem
    Public ReadOnly Property Documents As New Documents

    Public Sub New()
        Running = Me
    End Sub

    Public Sub Quit()
        If Running Is Me Then Running = Nothing
    End Sub
End Class

' Stand-in for attaching to a running session: under Mono, Visual Basic's GetObject finds none.
Public Module Interaction
    Public Function GetObject(Optional PathName As String = Nothing, Optional [Class] As String = Nothing) As Object
        If Application.Running Is Nothing Then Return Microsoft.VisualBasic.Interaction.GetObject(PathName, [Class])
        Return Application.Running
    End Function
End Module
