' Stand-in for the update web service that the program's UpdateInfoSoapClient asks at start-up.
' It hosts the program's own UpdateInfoSoap contract with WCF (BasicHttpBinding) on 127.0.0.1 and answers from
' the files of the folder it is given:
'   version.txt  the newest program version (e.g. 1.2.0); no file: version 0.0.0
'   bib.txt      the version of the newest library (Bib) patch; its date is the file's last write time; no file: no patch
' Usage: UpdateService.exe <folder> [port]   (port 8735 by default, as in App.exe.config)
Imports System.ServiceModel
Imports T.ImpfmodulUpdateService

    <ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single)>
    Public Class UpdateInfoService
        Implements UpdateInfoSoap

        Private ReadOnly folder As String

        Public Sub New(folder As String)
            Me.folder = folder
        End Sub

        Public Function getVersionInfo(request As getVersionInfoRequest) As getVersionInfoResponse Implements UpdateInfoSoap.getVersionInfo
            Dim version As Version = System.Version.Parse(If(ReadFirstLine("version.txt"), "0.0.0"))
            Dim info As New VersionsInfo1 With {.Programm = request.cl?.Programm, .Version = version.ToString(), .Major = version.Major, .Minor = version.Minor, .Revision = Math.Max(version.Build, 0)}
            Return New getVersionInfoResponse(info)
        End Function

        Public Function getUpdateInfo(request As getUpdateInfoRequest) As getUpdateInfoResponse Implements UpdateInfoSoap.getUpdateInfo
            Dim info As New UpdateInfos With {.Programm = request.Body?.cl?.Programm, .Version = If(ReadFirstLine("version.txt"), "0.0.0")}
            Dim patch As String = ReadFirstLine("bib.txt")
            If patch IsNot Nothing Then
                info.VersionPatch = patch
                info.PatchDate = File.GetLastWriteTime(Path.Combine(folder, "bib.txt"))
            End If
            Return New getUpdateInfoResponse(New getUpdateInfoResponseBody(info))
        End Function

        Private Function ReadFirstLine(name As String) As String
            Dim file As String = Path.Combine(folder, name)
            If Not IO.File.Exists(file) Then Return Nothing
            Return IO.File.ReadAllLines(file).FirstOrDefault()?.Trim()
        End Function

        ''' <summary>
        ''' Opens the service on http://127.0.0.1:port/UpdateInfo.
        ''' </summary>
        Public Shared Function Start(folder As String, port As Integer) As ServiceHost
            Dim address As New Uri("http://127.0.0.1:" & port & "/UpdateInfo")
            Dim host As New ServiceHost(New UpdateInfoService(folder), address)
            host.AddServiceEndpoint(GetType(UpdateInfoSoap), New BasicHttpBinding(), "")
            host.Description.Behaviors.Add(New Description.ServiceMetadataBehavior With {.HttpGetEnabled = True})
            host.Open()
            Return host
        End Function

        Public Shared Sub Main(args As String())
            Dim host As ServiceHost = Start(IO.Path.GetFullPath(args(0)), If(args.Length > 1, Integer.Parse(args(1)), 8735))
            Console.WriteLine("UpdateService: answering on 127.0.0.1 from " & args(0) & "; Ctrl+C stops it")
            Threading.Thread.Sleep(Threading.Timeout.Infinite)
        End Sub

    End Class

