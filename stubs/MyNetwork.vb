' Stand-in for one member of Mono's Microsoft.VisualBasic, compiled into Ping Test: under Mono,
' My.Computer.Network.DownloadFile with showUI:=True throws NullReferenceException (its progress
' dialog never builds its label). This part of My.MyComputer hands back a Network whose
' DownloadFile downloads the file with a WebClient, honouring the timeout and overwrite arguments.
Imports System.IO
Imports System.Net

Namespace My

    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property Network As New Network
    End Class

    Friend Class Network
        Inherits Microsoft.VisualBasic.Devices.Network

        Public Overloads Sub DownloadFile(address As String, destinationFileName As String, userName As String, password As String,
                                          showUI As Boolean, connectionTimeout As Integer, overwrite As Boolean)
            If File.Exists(destinationFileName) And Not overwrite Then
                Throw New IOException("The file " & destinationFileName & " already exists.")
            End If
            Using client As New TimedWebClient With {.Timeout = connectionTimeout}
                client.DownloadFile(address, destinationFileName)
            End Using
        End Sub

        Private Class TimedWebClient
            Inherits WebClient
            Public Timeout As Integer

            Protected Overrides Function GetWebRequest(address As Uri) As WebRequest
                Dim request = MyBase.GetWebRequest(address)
                request.Timeout = Timeout
                Return request
            End Function
        End Class
    End Class
End Namespace
