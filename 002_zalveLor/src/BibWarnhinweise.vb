' Loads warning texts keyed by number and turns a list of warning numbers into formatted text. The
' constructor reads every warning row once into a SortedList. Its keys are the numbers formatted
' with the resource-469 format string. Item and getTextWarnhinweise format their integer inputs
' with that same string so that lookups match.
Imports System.Runtime.InteropServices
Imports System.Text
''' <summary>
''' Enthalten die Texte ohne weitere Auswertung (Keywords)
''' </summary>
<ComDefaultInterface(GetType(IBibWarnhinweise)),
 ComVisible(True),
 ClassInterface(ClassInterfaceType.None),
 Guid("48625E18-0705-4E38-B7E9-FDDCE6281435"),
 ComSourceInterfaces(GetType(IBibWarnhinweiseEvents))>
Public Class BibWarnhinweise
    Implements IBibWarnhinweise

    Public Const ClassId As String = "48625E18-0705-4E38-B7E9-FDDCE6281435"
    Public Const InterfaceId As String = "735896F5-14C4-44AB-ABF4-62DAB17B68AB"
    Public Const EventsId As String = "351DAE70-DE7F-4C89-830D-A544386C9A53"

    Friend Warnings As SortedList(Of String, String)

    Friend Sub New(ByVal cn As String)
        Warnings = New SortedList(Of String, String)
        Using dbW As New Queries.TableQuery(cn)
            For Each row As DataRow In dbW.Fill(New BibDataset.WarnhinweiseDataTable).Rows
                ' Column 0 gives the number and column 2 the text; a repeated number makes Add
                ' throw.
                Warnings.Add(Queries.TableQuery.IntOf(row(0)).ToString(Global.ResourceStrings.GetResourceString(469)), Queries.TableQuery.TextOf(row(2)))
            Next
        End Using
    End Sub


    ''' <summary>
    ''' String keys are lower-cased before lookup, and Integer or Short keys are formatted. Any
    ''' exception is swallowed and Nothing is returned, for example a missing key, or a Nothing key
    ''' failing at GetType. Nothing is also returned for every other key type.
    ''' </summary>
    Public ReadOnly Property Item(key) As String
        Get
            Dim filterTw As Type

            Try
                filterTw = key.GetType
                If filterTw Is GetType(String) Then Return Warnings.Item(CStr(key).ToLower)

                If filterTw Is GetType(Integer) OrElse filterTw Is GetType(Short) Then
                    Return Warnings.Item(CInt(key).ToString(Global.ResourceStrings.GetResourceString(469)))
                End If

            Catch ex As Exception

            End Try

            Return Nothing
        End Get

    End Property

    Public ReadOnly Property Count As Integer Implements IBibWarnhinweise.Count
        Get
            Return Warnings.Count
        End Get
    End Property
    ''' <summary>
    ''' Yields the formatted keys only, whereas GetEnumerator1 yields KeyValuePair entries of key
    ''' and text.
    ''' </summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements IBibWarnhinweise.GetEnumerator
        Return Warnings.Keys.GetEnumerator
    End Function

    Public Function GetEnumerator1() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return Warnings. _
            GetEnumerator
    End Function

    ''' <summary>
    ''' Numbers are handled in list order, and unknown numbers or empty texts are skipped. Each
    ''' number with a known, non-empty warning appends Prae, the text, Post and a line break.
    ''' Example: for numbers 3 and 9 where only 3 exists, the result is Prae + text3 + Post +
    ''' newline. An empty list gives an empty string, and the argument must not be Nothing because
    ''' its Length is read.
    ''' </summary>
    Public Function getTextWarnhinweise(newListeWarnhinweise As String, Prae As String, Post As String) As String Implements IBibWarnhinweise.getTextWarnhinweise
        Dim key As String
        Dim Tx As String
        Dim warnIds As Integer()
        Dim mTxT As New StringBuilder

        If newListeWarnhinweise.Length > 0 Then
            warnIds = ScheduleHelper.ParseIntList(newListeWarnhinweise)
            For x = 0 To warnIds.Length - 1
                key = warnIds(x).ToString(Global.ResourceStrings.GetResourceString(469))
                If Warnings.ContainsKey(key) Then
                    Tx = Warnings.Item(key)

                    If Tx IsNot Nothing AndAlso Tx.Length > 0 Then
                        mTxT.Append(Prae)
                        mTxT.Append(Tx)
                        mTxT.AppendLine(Post)
                    End If
                End If
            Next

        End If

        Return mTxT.ToString
    End Function
End Class
