''' <summary>
''' Plain record of ten Friend fields: two age bounds, a quantity, an item array and six strings.
''' Each field has a read-only property that returns it unchanged, and code in the assembly writes
''' the fields directly. ItemList returns the array reference itself, so a change to an element is
''' seen by every holder of that reference. The partial part adds TextEgo and OkvName, which return
''' Details and Title; they are second names for the same storage as DetailsText and TitleText, not
''' separate copies. No property checks or copies anything, so unset fields read as Nothing or 0.
''' </summary>
Friend Class DataRecord
    Friend MinAge As Integer
    Friend MaxAge As Integer
    Friend Title As String
    Friend Subtitle As String
    Friend Code As String
    Friend Remark As String
    Friend Quantity As Integer
    Friend Items() As String
    Friend Comment As String
    Friend Details As String

    Public ReadOnly Property LowerAge As Integer
        Get
            Return MinAge
        End Get
    End Property

    Public ReadOnly Property UpperAge As Integer
        Get
            Return MaxAge
        End Get
    End Property

    Public ReadOnly Property TitleText As String
        Get
            Return Title
        End Get
    End Property

    Public ReadOnly Property SubtitleText As String
        Get
            Return Subtitle
        End Get
    End Property

    Public ReadOnly Property CodeText As String
        Get
            Return Code
        End Get
    End Property

    Public ReadOnly Property RemarkText As String
        Get
            Return Remark
        End Get
    End Property

    Public ReadOnly Property QuantityValue As Integer
        Get
            Return Quantity
        End Get
    End Property

    Public ReadOnly Property ItemList As String()
        Get
            Return Items
        End Get
    End Property

    Public ReadOnly Property CommentText As String
        Get
            Return Comment
        End Get
    End Property

    Public ReadOnly Property DetailsText As String
        Get
            Return Details
        End Get
    End Property
End Class

Partial Friend Class DataRecord
    ''' <summary>
    ''' The record's text for the EGO form and the name of its regional association, as read by
    ''' getSSB_Text_EGO and OKV_Name.
    ''' </summary>
    Public ReadOnly Property TextEgo As String
        Get
            Return Details
        End Get
    End Property

    Public ReadOnly Property OkvName As String
        Get
            Return Title
        End Get
    End Property
End Class
