''' <summary>
''' Carries the input for looking up a vaccination service: the patient's insurance numbers, vaccine
''' and vaccination ids, birth date, service kind, fee schedule, schema position flags and
''' diagnosis. Each public property reads or writes one Friend field with no checks, so the object
''' is a plain container. Code in the same assembly may also set the fields directly, and both
''' routes see the same value. The constructor fixes the defaults that a caller who sets nothing
''' will get.
''' </summary>
<ComClass("FE78041E-4BFD-403F-9CA8-338F026B7418", "E6596304-889C-4033-974E-2BF53D2C14F6", "97BAB0FE-082C-40D7-8CCA-FDE2849447C0")>
Public Class BibGNRData
    ''' <summary>
    ''' These three constants repeat the GUIDs passed to the ComClass attribute above, so when one
    ''' is changed the attribute argument and the constant must be changed together to stay
    ''' identical.
    ''' </summary>
    Public Const ClassId As String = "FE78041E-4BFD-403F-9CA8-338F026B7418"
    Public Const InterfaceId As String = "E6596304-889C-4033-974E-2BF53D2C14F6"
    Public Const EventsId As String = "97BAB0FE-082C-40D7-8CCA-FDE2849447C0"

    Friend IkNumber As Integer ' IK
    Friend KvNumber As Integer ' KV
    Friend ImpfIdValue As Integer
    Friend ImpfstoffValue As Integer ' technischer Impfstoff laut Datenbank
    ''' <summary>
    ''' Left at the Date default of 1 January 0001 when no birth date is assigned, and that value
    ''' then feeds any age calculation.
    ''' </summary>
    Friend BirthDate As Date ' Geburtstag für Altersberechnung
    Friend ImpfleistungArtValue As zalveLor.Bibglobal.Impfleistung_Art ' Art der zu ermittelnden Leistung
    Friend GebuehrenOrdnungValue As zalveLor.Bibglobal.GebuehrenOrdnung ' Die angegebene Gebührenordnung - Suchkriterium
    Friend HerkunftValue As Integer
    Friend _hasDialysisSchemaFlag As Boolean
    Friend _hasIndicationFlag As Boolean ' Informationsübergabe IndikationVorhanden
    Friend _isRefresherFlag As Boolean ' Bezeichnung Auffrischimpfung
    Friend FollowUpValue As Integer ' Bezeichnung, die Impffolge im Impfschema: Also 1 für erste Impfung, 2 für Staffellung im Schema
    Friend _isLastFlag As Boolean ' Bezeichnung, ob die Impfleistung auch die letzte im Schema ist
    Friend Icd10Code As String ' Diagnose
    Friend DiagnosisText As String ' textuelle Version der Diagnose
    ''' <summary>
    ''' Unbekannt is 0 in both enums and HerkunftValue is 0 anyway, so these lines only make the
    ''' defaults explicit. IK, KV, ImpfID, Impfstoff, Impffolge and the remaining flags stay at 0 or
    ''' False.
    ''' </summary>
    Public Sub New()
        ImpfleistungArtValue = Bibglobal.Impfleistung_Art.unbekannt
        _hasIndicationFlag = False
        GebuehrenOrdnungValue = Bibglobal.GebuehrenOrdnung.unbekannt
        HerkunftValue = 0
        ' Empty strings instead of Nothing, so ICD10 and Diagnosentext return "" until set and a
        ' reader can take Length without a null check, unless a caller later assigns Nothing
        ' through the setter.
        Icd10Code = ""
        DiagnosisText = ""
    End Sub

    Public Property IK As Integer
        Get
            Return IkNumber
        End Get
        Set(value As Integer)
            IkNumber = value
        End Set
    End Property

    Public Property KV As Integer
        Get
            Return KvNumber
        End Get
        Set(value As Integer)
            KvNumber = value
        End Set
    End Property

    Public Property ImpfID As Integer
        Get
            Return ImpfIdValue
        End Get
        Set(value As Integer)
            ImpfIdValue = value
        End Set
    End Property

    Public Property Impfstoff As Integer
        Get
            Return ImpfstoffValue
        End Get
        Set(value As Integer)
            ImpfstoffValue = value
        End Set
    End Property

    Public Property Geburtstag As Date
        Get
            Return BirthDate
        End Get
        Set(value As Date)
            BirthDate = value
        End Set
    End Property

    Public Property Leistungsart As Bibglobal.Impfleistung_Art
        Get
            Return ImpfleistungArtValue
        End Get
        Set(value As Bibglobal.Impfleistung_Art)
            ImpfleistungArtValue = value
        End Set
    End Property

    Public Property GO As Bibglobal.GebuehrenOrdnung
        Get
            Return GebuehrenOrdnungValue
        End Get
        Set(value As Bibglobal.GebuehrenOrdnung)
            GebuehrenOrdnungValue = value
        End Set
    End Property

    Public Property IS_Herkunft As Integer
        Get
            Return HerkunftValue
        End Get
        Set(value As Integer)
            HerkunftValue = value
        End Set
    End Property

    Public Property hatDialyseSchema As Boolean
        Get
            Return _hasDialysisSchemaFlag
        End Get
        Set(value As Boolean)
            _hasDialysisSchemaFlag = value
        End Set
    End Property

    Public Property hatIndikation As Boolean
        Get
            Return _hasIndicationFlag
        End Get
        Set(value As Boolean)
            _hasIndicationFlag = value
        End Set
    End Property

    Public Property istAuffrischung As Boolean
        Get
            Return _isRefresherFlag
        End Get
        Set(value As Boolean)
            _isRefresherFlag = value
        End Set
    End Property

    Public Property Impffolge As Integer
        Get
            Return FollowUpValue
        End Get
        Set(value As Integer)
            FollowUpValue = value
        End Set
    End Property

    Public Property istLetzte As Boolean
        Get
            Return _isLastFlag
        End Get
        Set(value As Boolean)
            _isLastFlag = value
        End Set
    End Property

    ''' <summary>
    ''' The setter stores any string as given, including Nothing, with no trimming and no check of
    ''' the code format.
    ''' </summary>
    Public Property ICD10 As String
        Get
            Return Icd10Code
        End Get
        Set(value As String)
            Icd10Code = value
        End Set
    End Property

    Public Property Diagnosentext As String
        Get
            Return DiagnosisText
        End Get
        Set(value As String)
            DiagnosisText = value
        End Set
    End Property
End Class
