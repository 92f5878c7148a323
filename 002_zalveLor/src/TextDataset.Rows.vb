Option Strict Off
Option Explicit On

Partial Friend Class TextDataset

    Partial Public Class EntryRow

        ''' <summary>
        ''' The sequence number of an info text within its group (column str_id, FileSeriesID to the
        ''' adapter), as the text collections read it.
        ''' </summary>
        Public ReadOnly Property LfdNr() As Long
            Get
                Return Me.Volume
            End Get
        End Property

        ''' <summary>
        ''' The kind of an info text (column Issue, FileTypeID to the adapter), as the text
        ''' collections read it.
        ''' </summary>
        Public ReadOnly Property ArtId() As Long
            Get
                Return Me.Issue
            End Get
        End Property
    End Class
End Class
