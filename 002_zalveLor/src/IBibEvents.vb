Imports System.Runtime.InteropServices
''' <summary>
''' The event (source) interfaces that the collection classes name in ComSourceInterfaces. They
''' raise no events; each carries the EventsId of its class.
''' </summary>
<Guid("88F7C3F0-8667-420A-B7CB-9078119FC91E")>
<InterfaceType(ComInterfaceType.InterfaceIsIDispatch)>
<ComVisible(True)>
Public Interface IBibAltergruppenEvents
End Interface
''' <summary>
''' The Guid attribute fixes this interface's COM IID. A COM client that connects to the event
''' source finds it by this value, so changing the Guid gives the interface a new identity for every
''' client built against the old one.
''' </summary>
<Guid("58E83D28-B6C4-4529-943C-C1B70C3F0E55")>
<InterfaceType(ComInterfaceType.InterfaceIsIDispatch)>
<ComVisible(True)>
Public Interface IBibDiagnosenEvents
End Interface
''' <summary>
''' InterfaceIsIDispatch exposes the interface to COM only through IDispatch, so sinks bind late by
''' name or DISPID. Because the interface has no members, a sink has nothing to handle.
''' </summary>
<Guid("3D02BA47-16CA-40D1-8734-6EE56BAC1548")>
<InterfaceType(ComInterfaceType.InterfaceIsIDispatch)>
<ComVisible(True)>
Public Interface IBibFirmenEvents
End Interface
''' <summary>
''' ComVisible(True) puts the interface in the exported type library even where the assembly's
''' default hides types from COM.
''' </summary>
<Guid("F5DDD8B1-CB5C-4140-889F-7EA7F79C19C4")>
<InterfaceType(ComInterfaceType.InterfaceIsIDispatch)>
<ComVisible(True)>
Public Interface IBibGefaehrdungenEvents
End Interface
<Guid("FBBF5AA9-5289-4E44-B699-777DBB6A6AD4")>
<InterfaceType(ComInterfaceType.InterfaceIsIDispatch)>
<ComVisible(True)>
Public Interface IBibImpfAbstaendeEvents
End Interface
<Guid("471BE4CD-57B6-4FA8-BCE1-2392D7015AE5")>
<InterfaceType(ComInterfaceType.InterfaceIsIDispatch)>
<ComVisible(True)>
Public Interface IBibImpfempfehlungenEvents
End Interface
<Guid("36471B6C-6B90-4886-AC54-BE3F47D27FA1")>
<InterfaceType(ComInterfaceType.InterfaceIsIDispatch)>
<ComVisible(True)>
Public Interface IBibImpfstoffeEvents
End Interface
<Guid("0512510C-F74E-4917-9CEF-3A42464A693B")>
<InterfaceType(ComInterfaceType.InterfaceIsIDispatch)>
<ComVisible(True)>
Public Interface IBibImpfstoffPackungenEvents
End Interface
<Guid("4EE7AFA1-9FF4-42DB-BC8C-3085F45EE6D4")>
<InterfaceType(ComInterfaceType.InterfaceIsIDispatch)>
<ComVisible(True)>
Public Interface IBibImpfungenEvents
End Interface
''' <summary>
''' Every Guid in this file is distinct. If two interfaces shared one IID, COM could not tell them
''' apart when a client asks for a connection point.
''' </summary>
<Guid("CE8599E4-F0FE-48E7-A025-63F8F0277DE5")>
<InterfaceType(ComInterfaceType.InterfaceIsIDispatch)>
<ComVisible(True)>
Public Interface IBibImpfungenIndRegelnEvents
End Interface
<Guid("3736EC7D-4C9C-49CC-A20C-B9C64892B0FE")>
<InterfaceType(ComInterfaceType.InterfaceIsIDispatch)>
<ComVisible(True)>
Public Interface IBibIndBerufeEvents
End Interface
<Guid("2978DB88-EA89-4D9F-A968-E0AB187CE5D2")>
<InterfaceType(ComInterfaceType.InterfaceIsIDispatch)>
<ComVisible(True)>
Public Interface IBibIndikationenEvents
End Interface
<Guid("D2894108-7AD0-4BFA-A96E-75B047D0F6ED")>
<InterfaceType(ComInterfaceType.InterfaceIsIDispatch)>
<ComVisible(True)>
Public Interface IBibIndikationRegelnEvents
End Interface
<Guid("5ED69999-D986-4B96-AFA4-72387769689E")>
<InterfaceType(ComInterfaceType.InterfaceIsIDispatch)>
<ComVisible(True)>
Public Interface IBibIndNotfaelleEvents
End Interface
<Guid("540F50C3-E42E-4A7D-BCA7-FAC544CDD86A")>
<InterfaceType(ComInterfaceType.InterfaceIsIDispatch)>
<ComVisible(True)>
Public Interface IBibInfoTxTexteEvents
End Interface
''' <summary>
''' The three attributes are the same on each interface here, and only the Guid and name change. A
''' new collection's event interface needs a fresh Guid of its own.
''' </summary>
<Guid("5F485E6B-B6DF-422B-9FA4-2AACB26731D3")>
<InterfaceType(ComInterfaceType.InterfaceIsIDispatch)>
<ComVisible(True)>
Public Interface IBibReiselaenderEvents
End Interface
<Guid("4CDECFD4-3F7D-43C6-8116-B7D6D2FAA75E")>
<InterfaceType(ComInterfaceType.InterfaceIsIDispatch)>
<ComVisible(True)>
Public Interface IBibReisezieleEvents
End Interface
<Guid("351DAE70-DE7F-4C89-830D-A544386C9A53")>
<InterfaceType(ComInterfaceType.InterfaceIsIDispatch)>
<ComVisible(True)>
Public Interface IBibWarnhinweiseEvents
End Interface
''' <summary>
''' IKBImpfTerminEvents follows the same pattern as the IBib interfaces above it: its own Guid,
''' dispatch-only binding, COM-visible and empty.
''' </summary>
<Guid("5EE1DAE3-7CE4-411A-8B3B-8FC1A399E9B3")>
<InterfaceType(ComInterfaceType.InterfaceIsIDispatch)>
<ComVisible(True)>
Public Interface IKBImpfTerminEvents
End Interface
