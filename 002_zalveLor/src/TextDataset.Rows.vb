Option Strict Off
Option Explicit On

Partial Friend Class TextDataset

    Partial Public Class EntryRow

        ''' <summary>
        ''' The sequence number of an info text within its group (column Number), as the text
        ''' collections read it.
        ''' </summary>
        Public ReadOnly Property LfdNr() As Long
            Get
                Return Me.Number
            End Get
        End Property

        ''' <summary>
        ''' The kind of an info text (column Typ), as the text collections read it.
        ''' </summary>
        Public ReadOnly Property ArtId() As Long
            Get
                Return Me.Page
            End Get
        End Property
    End Class
End Class
