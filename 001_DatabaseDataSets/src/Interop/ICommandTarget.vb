' Declares a COM interface, matched to its unmanaged counterpart by GUID, through which callers
' send a numeric command to a COM object, either alone or together with a text argument.
Namespace Interop
    
    ''' <summary>
    ''' ComImport with TypeIdentifier makes this an embedded, equivalence-matched interop type, so
    ''' the GUID must stay unchanged.
    ''' </summary>
    <System.Runtime.InteropServices.ComImportAttribute(),  _
     System.Runtime.InteropServices.TypeIdentifierAttribute(),  _
     System.Runtime.InteropServices.GuidAttribute("874FD3BB-4759-4226-913A-4CA39C9F7924")>  _
    Public Interface ICommandTarget
        
        <System.Runtime.InteropServices.DispIdAttribute(1610809344)>  _
        Sub Execute(<System.Runtime.InteropServices.InAttribute()> ByVal commandId As Integer)
        
        ''' <summary>
        ''' The string overload has the next DispId, and its argument is marshaled as a COM BSTR.
        ''' </summary>
        <System.Runtime.InteropServices.DispIdAttribute(1610809345)>  _
        Sub Execute(<System.Runtime.InteropServices.InAttribute()> ByVal commandId As Integer, <System.Runtime.InteropServices.InAttribute(),  _
         System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal argument As String)
    End Interface
    
End Namespace
