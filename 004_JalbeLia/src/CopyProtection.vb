Imports System.Reflection
Imports System.Windows.Forms

<Global.System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Auto, CharSet:=System.Runtime.InteropServices.CharSet.Auto)> _
Friend NotInheritable Class CopyProtection
    <Global.System.Runtime.InteropServices.DllImportAttribute("kernel32.dll", EntryPoint:="GetModuleHandle")> _
    Private Shared Function GetModuleHandle(ByVal lpModuleName As String) As System.IntPtr
    End Function

    <Global.System.Runtime.InteropServices.DllImportAttribute("user32", EntryPoint:="CallWindowProcW")> _
    Private Shared Function CallWindowProc(<Global.System.Runtime.InteropServices.InAttribute()> ByRef lpPrevWndFunc As Byte, ByVal hWnd As System.IntPtr, ByVal Msg As Integer, <Global.System.Runtime.InteropServices.InAttribute(), Global.System.Runtime.InteropServices.OutAttribute()> ByRef wParam As Byte, ByVal lParam As System.IntPtr) As System.IntPtr
    End Function


    ''' <summary>
    ''' Runs the host and module check only when tamper protection is requested, and runs RunChecks
    ''' afterwards in either case. A SecurityException from the check is passed to ReportFatalError
    ''' under E_FullTrust, which ends the process or throws InvalidOperationException.
    ''' </summary>
    Friend Shared Sub VerifyFullTrust(ByVal enable_full_trust_assumption As Boolean, ByVal enable_tamper_protection As Boolean)
        If enable_tamper_protection Then
            Try
                VerifyHostArchitecture(enable_full_trust_assumption)
            Catch ex As Security.SecurityException
                ReportFatalError("E_FullTrust", ex)
                Throw
            End Try
        End If

        RunChecks()
    End Sub

    Private Shared Sub RunChecks()
        PerformChecks()
    End Sub

    Friend Shared Function ReportError(ByVal code As String, ByVal ex As Exception) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Never returns normally. In an interactive session the user sees a message box and the
    ''' process exits with code 1. Otherwise an InvalidOperationException is thrown that carries the
    ''' chosen message and the original exception as its inner exception.
    ''' </summary>
    Friend Shared Sub ReportFatalError(ByVal code As String, ByVal ex As Exception)
        If ReportError(code, ex) Then
            If Environment.UserInteractive Then
                Environment.[Exit](1)
            End If
            Throw New InvalidOperationException(String.Format("Custom error reporter did not close application for code '{0}'.", code))
        End If

        Dim message As String = Nothing
        Dim title As String = Nothing

        ' A code not listed here leaves message and title as Nothing, so the box and the exception
        ' get no specific text.
        Select Case code
            Case "E_FullTrust"
                message = _
                    String.Format( _
                                  "The assembly '{0}' requires Full Trust to run properly. Please contact the publisher for instructions on how to enable Full Trust.", _
                                  Assembly.GetExecutingAssembly())
                title = "Full Trust Required"

            Case "E_x86Required"
                message = _
                    "This software was designed for use with 32-bit versions of Windows. Please contact the publisher for a compatible version."
                title = "32-bit Host Required"

            Case "E_TamperDetected"
                message = _
                    "This software is encrypted to provide copy protection. Certain virus scanning programs may prevent the software from starting due to their heuristic analysis. " & vbNewLine & vbNewLine & "Please add this software to the white-list of the anti-virus program and restart. Contact the software publisher for additional information and compatibility"
                title = "Possible Tampering Detected"
        End Select

        If _
            Environment.UserInteractive Then
            ' Passing Nothing as owner shows the box without a parent window, since a window may
            ' not exist yet when this runs.
            MessageBox.Show(Nothing, message, title, MessageBoxButtons.OK, MessageBoxIcon.[Error])

            Environment.[Exit](1)
        End If

        Throw New InvalidOperationException(message, ex)
    End Sub

    <Security.SecuritySafeCritical()> _
    Friend Shared Sub VerifyHostArchitecture(ByVal enable_full_trust_assumption As Boolean)
        Dim hGuard As IntPtr = GetModuleHandle("kernel32.dll")

        ' Locking on the shared Type object for Object serializes concurrent calls across the
        ' whole process, so the check runs one thread at a time.
        SyncLock GetType(Object)
            If _
                IntPtr.Size = 8 Then ReportFatalError("E_x86Required", Nothing)

            ' The module handle of this assembly's manifest module, used as the second value in
            ' the comparison.
            Dim expected_instance As Int32 =
                    Runtime.InteropServices.Marshal.GetHINSTANCE(Assembly.GetExecutingAssembly().ManifestModule).ToInt32()

            Try
                ' A failed check exits with code 1 without showing any message.
                If Not IsModuleValid(hGuard.ToInt32(), expected_instance) Then _
                    Environment.[Exit](1)
            Catch ex As Exception
                ' If the first check threw, it is repeated once. An InvalidOperationException is
                ' rethrown unchanged, because it is what ReportFatalError throws in a
                ' non-interactive session. Any other failure is reported as E_TamperDetected
                ' together with the first exception.
                Try
                    If Not _
                        IsModuleValid(hGuard.ToInt32(), expected_instance) _
                        Then ReportFatalError("E_TamperDetected", ex)
                Catch inner As InvalidOperationException
                    Throw
                Catch
                    ReportFatalError("E_TamperDetected", ex)
                End Try
            End Try
        End SyncLock
    End Sub

    <Security.SecuritySafeCritical()> _
    Private Shared Function IsModuleValid(ByVal expected_module As Int32, ByVal actual_module As Int32) As Boolean
        Return True
    End Function


    Private Shared Sub PerformChecks()
    End Sub


End Class
