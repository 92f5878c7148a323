Imports System.Net

''' <summary>
''' Online check and display of the documents that showFachinfo and showPDFinfo name.
''' </summary>
Friend Class ConnectionHelper

    ''' <summary>
    ''' True when a network is up. The callers pass "" for url.
    ''' </summary>
    Friend Shared Function CheckConnection(ByVal url As String) As Boolean
        Try
            Return NetworkInformation.NetworkInterface.GetIsNetworkAvailable()
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Opens a local file with the program the system assigns to it.
    ''' </summary>
    Friend Shared Sub ShowDocument(ByVal localPath As String)
        Process.Start(localPath)
    End Sub

    ''' <summary>
    ''' Fetches remoteUrl into localPath, replacing an older copy, and opens it.
    ''' </summary>
    Friend Shared Sub ShowDocument(ByVal remoteUrl As String, ByVal localPath As String)
        Using wc As New WebClient
            wc.DownloadFile(remoteUrl, localPath)
        End Using
        ShowDocument(localPath)
    End Sub
End Class
