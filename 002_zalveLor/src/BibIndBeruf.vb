' Holds one occupation row: Id, Guid, category, group, exposure text and immunisation text. It has
' no loading code of its own. BibIndBerufe creates it with the empty constructor and writes the
' Friend fields directly; after that only Guid can still be changed through its property.
Imports System.Data.SQLite


''' <summary>
''' ReadOnly Datensatz der Berufe
''' </summary>
<ComClass(BibIndBeruf.ClassId, BibIndBeruf.InterfaceId, BibIndBeruf.EventsId)> _
Public Class BibIndBeruf
    Public Const ClassId As String = "01442D95-4D48-403D-939E-F7E2B2F265C7"
    Public Const InterfaceId As String = "4B0ADBC3-298A-4D6C-9C2F-A4AD3180CC4E"
    Public Const EventsId As String = "E1F8679D-A8E5-4E86-B8DB-2DDDFFA5C544"
    Friend IdValue As Integer
    Friend GuidValue As String
    Friend KategorieValue As Integer
    Friend GruppeValue As Integer
    Friend ExpositionValue As String
    ''' <summary>
    ''' Kept as read from the row, without parsing into Ids.
    ''' </summary>
    Friend ImpfungenValue As String


    ''' <summary>
    ''' Friend, so only code in this assembly can create an empty record and fill its fields.
    ''' </summary>
    Friend Sub New()

    End Sub
    Public ReadOnly Property Id() As Integer
        Get
            Return IdValue
        End Get
    End Property
    Public Property Guid() As String
        Get
            Return GuidValue
        End Get
        Set(ByVal value As String)
            GuidValue = value
        End Set
    End Property
    Public ReadOnly Property Kategorie() As Integer
        Get
            Return KategorieValue
        End Get
    End Property
    ''' <summary>
    ''' Gruppe nach maßstäblicher Gruppe oder Unterliste, bzw Liste der Firmen
    ''' </summary>
    Public ReadOnly Property Gruppe() As Integer
        Get
            Return GruppeValue
        End Get
    End Property
    Public ReadOnly Property Exposition() As String
        Get
            Return ExpositionValue
        End Get
    End Property
    Public ReadOnly Property Impfungen() As String
        Get
            Return ImpfungenValue
        End Get
    End Property

End Class
