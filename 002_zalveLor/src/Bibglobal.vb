' Gathers the library's shared settings and enumerations: the list separator and list limits, the
' data directory of the Bib databases, and the enums that BibGNRData and BibImpfempfehlung use for
' service kind and fee schedule. The only instance state is the data path. It is computed in the
' constructor and may be overwritten through BibDatenpfad.
Imports System.Runtime.InteropServices
Imports System.IO

<ComClass("D469898B-4160-4AFA-9B22-9523BF9D2F5A", "93186014-F611-4370-9969-B115EB3810F5", "27D8BDD9-CB2B-4223-873E-4B217F80E07C")>
Public Class Bibglobal
    Public Const ClassId As String = "D469898B-4160-4AFA-9B22-9523BF9D2F5A"
    Public Const InterfaceId As String = "93186014-F611-4370-9969-B115EB3810F5"
    Public Const EventsId As String = "27D8BDD9-CB2B-4223-873E-4B217F80E07C"

    Friend Const Separator As String = ";"
    Friend Const ListLimit As Integer = 10
    Friend Const ShortListLimit As Integer = 5
    Friend DataPath As String
    ''' <summary>
    ''' Gibt den Datenpfad der BibDatenbanken an
    ''' </summary>
    ''' <value>Pfad der BibDatenbanken</value>
    Public Property BibDatenpfad As String
        Get
            Return DataPath
        End Get
        Set(value As String)
            DataPath = value
        End Set
    End Property
    Public Sub New()
        DataPath = String.Empty
        Try
            ' The path is the common application data folder combined with the folder name in
            ' resource string 421. If that fails, the error is logged and DataPath stays empty, so
            ' BibDatenpfad then returns an empty string.
            DataPath = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), Global.ResourceStrings.GetResourceString(421))
        Catch ex As Exception
            ScheduleHelper.WriteLog("Impfinterne Initialisierung der BibDatenpfad gescheitert.  " & ex.Message)
        End Try

    End Sub
    <ComVisible(False)> Friend Enum ProcessingStage
        First = 0
        Second = 1
        Third = 2
        Fourth = 3
        Fifth = 4
        Sixth = 5
    End Enum
    ''' <summary>
    ''' This Leistungsart enum is separate from the BibGNRData property of the same name, which is
    ''' typed as Impfleistung_Art.
    ''' </summary>
    <ComVisible(False)>
    <Guid("90962FDE-B9AA-463F-907A-9B2060154886")>
    Public Enum Leistungsart
        unbekannt = 0
        Impfleistung = 1
        Impfplanung = 2
        Reiseberatung = 3
    End Enum
    <ComVisible(False)> Public Structure ImpfStatusAktuell
        Public hatErkrankung As Boolean
        Public hatGI As Boolean
        Public StandardSchema As Integer
        Public AnzahlGeimpft As Integer
        Public AnzahlGI As Integer
        Public mussImpfen As Boolean
        Public AnzahlPlanung As Integer
    End Structure
    <Guid("2B6A7723-03D5-45D1-842E-590B25D93993"), ComVisible(False)>
    Public Enum GebuehrenOrdnung
        unbekannt = 0
        BMAE = 1
        EGO = 2
        GOAE = 3
        HZV = 4
    End Enum
    ''' <summary>
    ''' Er gibt an, wer die Kosten einer Impfung tragen muss.
    ''' </summary>
    <Guid("1ECF045E-1D05-4D44-A04F-7D9E35C5CC93"), ComVisible(False)>
    Public Enum RezeptArt
        unbekannt = 0
        SSB = 1
        Kassenrezept_oZZ = 2
        Kassenrezept_mZZ = 3
        Privatrezept = 4
    End Enum
    <ComVisible(True)>
    <Guid("4F6B0F00-E260-45EC-92CC-1D6DFE813D8C")>
    Public Enum Impfleistung_Art
        unbekannt = 0
        Pflicht = 1
        Satzung = 2
        Indikation = 3
        Gefaehrdung = 4
        Beruf = 5
        Reise = 6
        Privat = 7
        ''' <summary>
        ''' empfohlen shares value 3 with Indikation, so once stored the two cannot be told apart,
        ''' and converting 3 to a name may give either one.
        ''' </summary>
        empfohlen = 3
    End Enum

End Class
