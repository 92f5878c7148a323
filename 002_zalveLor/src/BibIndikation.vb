' Holds one indication record whose fields are set from outside through the Friend constructor and
' fields. Its Id works as a bit mask: HatIndikation tests shared bits, and MehrfachIndikation
' reports whether the Id is anything other than a single power of two from 2 to 16. Zeile builds a
' display line from Kennung and Titel.
Imports System.Text
Imports System.Data.SQLite
Imports zalveLor.ScheduleHelper

''' <summary>
''' Readonly Datensatz der Indikationen
''' </summary>
<ComClass(BibIndikation.ClassId, BibIndikation.InterfaceId, BibIndikation.EventsId)> _
Public Class BibIndikation
    Public Const ClassId As String = "00E3D39E-8D98-4E4E-85FA-0C1B997B4B9C"
    Public Const InterfaceId As String = "E269B75E-B579-4C07-896A-54E6315DF53B"
    Public Const EventsId As String = "4416A497-977D-4F9B-837E-F434FDD76DD6"
    Friend IdValue As Integer
    Friend TitelValue As String
    Friend KennungValue As String

    Friend Sub New()
    End Sub
    Public ReadOnly Property Id() As Integer
        Get
            Return IdValue
        End Get
    End Property
    Public ReadOnly Property Titel() As String
        Get
            Return TitelValue
        End Get
    End Property

    ''' <summary>
    ''' Kennung = kleiner Buchstabe B, R, I nach ArzneimittelRelevanz 
    ''' </summary>
    Public ReadOnly Property Kennung() As String
        Get
            Return KennungValue
        End Get
    End Property

    Public ReadOnly Property HatIndikation(ByVal testIndikation As Integer) As Boolean
        Get
            ' True when Id and testIndikation share a bit. Id 6 with test 4 gives 4, so True; with
            ' test 8 it gives 0, so False.
            Return CBool(Id And testIndikation)
        End Get

    End Property
    ''' <summary>
    ''' true: Indikation ist eine Mehrfach Indikation
    ''' </summary>
    Public ReadOnly Property MehrfachIndikation() As Boolean
        Get
            Dim istMehrfach As Boolean = True
            ' Only 2, 4, 8 and 16 count as single. Id 1 is not among them because the loop starts
            ' at 2 to the power 1, so Ids 1, 0 and 6 all report True.
            For i As Integer = 1 To 4
                If Math.Pow(2, i) = Me.Id Then
                    istMehrfach = False
                    Exit For
                End If
            Next
            Return istMehrfach
        End Get
    End Property
    Public ReadOnly Property Zeile() As String
        Get
            Dim myZeile As New StringBuilder
            myZeile.Append(Me.Kennung)
            myZeile.Append(Global.ResourceStrings.GetResourceString(518))
            ' A resource text is inserted between separator and title only when the upper-cased
            ' Kennung equals another resource text; Kennung must not be Nothing here.
            If Me.Kennung.ToUpper = Global.ResourceStrings.GetResourceString(519) Then
                myZeile.Append(Global.ResourceStrings.GetResourceString(404))
            End If
            myZeile.Append(Me.Titel)
            Return myZeile.ToString
        End Get
    End Property
End Class
