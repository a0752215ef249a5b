' Declares Win32 Input Method Manager functions from imm32.dll so managed code can read and
' control a window's IME. A context obtained with ImmGetContext is meant to be handed back through
' ImmReleaseContext with the same window handle.
Imports System.Runtime.InteropServices
Imports System.Text

Module ImeAPI

    <DllImport("imm32.dll", ExactSpelling:=True, CharSet:=CharSet.Auto, SetLastError:=True, CallingConvention:=CallingConvention.StdCall)> _
    Public Function ImmGetContext(ByVal hWnd As IntPtr) As IntPtr
    End Function
    <DllImport("imm32.dll", ExactSpelling:=True, CharSet:=CharSet.Auto, SetLastError:=True, CallingConvention:=CallingConvention.StdCall)> _
    Public Function ImmReleaseContext(ByVal hWnd As IntPtr, ByVal hIMC As IntPtr) As Boolean
    End Function
    ''' <summary>
    ''' ExactSpelling is on, so the wide-character export name is given explicitly. dwBufLen counts
    ''' bytes, not characters, and the return value is likewise a byte count.
    ''' </summary>
    <DllImport("imm32.dll", EntryPoint:="ImmGetCompositionStringW", ExactSpelling:=True, CharSet:=CharSet.Unicode, SetLastError:=True, CallingConvention:=CallingConvention.StdCall)> _
    Public Function ImmGetCompositionString(ByVal hIMC As IntPtr, ByVal dwIndex As ImeContext.ImmCompositionIndex, _
                                             ByVal lpBuf As StringBuilder, ByVal dwBufLen As UInteger) As Integer
    End Function
    ''' <summary>
    ''' The action and index values are passed through as the enum types defined in ImeContext.
    ''' </summary>
    <DllImport("imm32.dll", ExactSpelling:=True, CharSet:=CharSet.Auto, setLastError:=True, CallingConvention:=CallingConvention.StdCall)> _
    Public Function ImmNotifyIME(ByVal hIMC As IntPtr, ByVal dwAction As ImeContext.ImmAction, _
                                 ByVal dwIndex As ImeContext.ImmCompositionStringIndex, ByVal dwValue As UInteger) As Boolean
    End Function
    ''' <summary>
    ''' Returns the original virtual-key code for a key message the IME has processed.
    ''' </summary>
    <DllImport("imm32.dll", ExactSpelling:=True, CharSet:=CharSet.Auto, setLastError:=True, CallingConvention:=CallingConvention.StdCall)> _
    Public Function ImmGetVirtualKey(ByVal hWnd As IntPtr) As Integer
    End Function


End Module
