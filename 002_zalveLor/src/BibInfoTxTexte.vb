' Holds info texts in a SortedList keyed by a string built from tAnf, the group number, tMid, the
' sequence formatted with tIndex and the TextArt formatted with tArt. The Friend constructor loads
' one group's entries through RecordTableAdapter, while the public one starts empty with group -1.
' Add can extend either kind of collection. The group value also decides how Item reads an integer
' key.
Option Explicit On

Imports System.Runtime.InteropServices
Imports System.Collections.Generic

<ClassInterface(ClassInterfaceType.None), ComSourceInterfaces(GetType(IBibInfoTxTexteEvents)), Guid(BibInfoTxTexte.ClassId), ComDefaultInterface(GetType(IBibInfoTxTexte)), ComVisible(True)> _
Public Class BibInfoTxTexte
    Implements IBibInfoTxTexte

  Public Const ClassId As String = "1CBE2794-A000-4352-B434-1F9C7149A7CC"
  Public Const InterfaceId As String = "4842C745-F862-4A7F-9B15-FAC43FA2CCB9"
  Public Const EventsId As String = "540F50C3-E42E-4A7D-BCA7-FAC544CDD86A"

  Friend _infoTexte As SortedList(Of String, BibInfoTxText)
  Friend _gruppeId As Integer
  Friend _hasBenutzerErweiterungen As Boolean
  Friend _connectionString As String = String.Empty

  Public Sub New(ByVal cn As String)
    MyBase.New()
    _connectionString = cn
    _infoTexte = New SortedList(Of String, BibInfoTxText)
    _gruppeId = -1
    _hasBenutzerErweiterungen = False
  End Sub
  Friend Sub New(ByVal cn As String, ByVal grpid As Integer)
    MyBase.New()
    _connectionString = cn
    _infoTexte = New SortedList(Of String, BibInfoTxText)
    _gruppeId = grpid
    _hasBenutzerErweiterungen = False

    Dim baseKey As String
    Dim igrp As TextDataset.EntryTable

    ' The adapter is disposed right after the query. The returned table is walked afterwards and
    ' disposed once its rows are wrapped.
    Using itx As New zalveLor.Data.RecordTableAdapter(_connectionString)
      igrp = itx.GetDataByGruppe(_gruppeId)
    End Using

    baseKey = tAnf & _gruppeId.ToString & tMid
    For Each u As TextDataset.EntryRow In igrp
      ' A repeated LfdNr and ArtId within the group makes Add throw and ends construction.
      _infoTexte.Add(baseKey & u.LfdNr.ToString(tIndex) & u.ArtId.ToString(tArt), New BibInfoTxText(u))
    Next
    igrp.Dispose()

  End Sub

  Public Sub Add(ByVal newInfoText As BibInfoTxText, ByVal newTitel As String) Implements IBibInfoTxTexte.Add
    ' Builds the key from the text's own Gruppe, SequenceNumber and TextArt rather than from this
    ' collection's group. A second text with the same three values makes Add throw.
    Dim vgItm As String = tAnf & CStr(newInfoText.Gruppe) & tMid & newInfoText.SequenceNumber.ToString(tIndex) & newInfoText.TextArt.ToString(tArt)
    _infoTexte.Add(vgItm, newInfoText)
  End Sub

  Public ReadOnly Property Count() As Integer Implements IBibInfoTxTexte.Count
    Get
      Count = _infoTexte.Count
    End Get
  End Property

  Public Function GetEnumerator() As IEnumerator Implements IBibInfoTxTexte.GetEnumerator
    GetEnumerator = _infoTexte.Values.GetEnumerator()
  End Function

  Public ReadOnly Property Item(ByVal key As Object) As BibInfoTxText
    Get
      Try
        Select Case key.GetType()
          Case GetType(String)
            Item = _infoTexte.Item(key.ToString.ToLower)
            Exit Property
          Case GetType(Integer), GetType(Short)
            ' With no group set (a value below 0), an integer is a position in key order, so 0
            ' gives the first text. With a group set, the integer is formatted with tIndex into a
            ' key that ends with tArt itself. An out-of-range position or a missing key yields
            ' Nothing through the catch.
            If _gruppeId < 0 Then
              Item = _infoTexte.Values(CInt(key))
            Else
              Item = _infoTexte.Item(tAnf & _gruppeId.ToString & tMid & CInt(key).ToString(tIndex) & tArt)
            End If
            Exit Property
        End Select
      Catch exc As Exception

      End Try
      Item = Nothing
    End Get
  End Property
  Public Function GetEnumerator1() As IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
    GetEnumerator1 = _infoTexte.Values.GetEnumerator
  End Function

  Public Property Gruppe() As Integer Implements IBibInfoTxTexte.Gruppe
    Get
      Gruppe = _gruppeId
    End Get
    Set(ByVal Value As Integer)
      ' Changes only how Item reads integer keys. Texts already held keep their keys, and nothing
      ' is reloaded.
      _gruppeId = Value
    End Set
  End Property

  Public Property hatBenutzerErweiterungen() As Boolean Implements IBibInfoTxTexte.hatBenutzerErweiterungen
    Get
      hatBenutzerErweiterungen = _hasBenutzerErweiterungen
    End Get
    Set(ByVal Value As Boolean)
      _hasBenutzerErweiterungen = Value
    End Set
  End Property
End Class
