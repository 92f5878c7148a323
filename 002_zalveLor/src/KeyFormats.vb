''' <summary>
''' Parts of the collection keys of BibInfoTxTexte, BibIndikationen, BibIndNotfaelle and
''' BibIndikationRegeln: tAnf, group, tMid, sequence number formatted with tIndex and text art
''' formatted with tArt. The keys are lower case, as the lookups lower String keys.
''' </summary>
Friend Module KeyFormats
    Friend Const tAnf As String = "g"
    Friend Const tMid As String = "n"
    Friend Const tIndex As String = "0000"
    Friend Const tArt As String = "00"
End Module
