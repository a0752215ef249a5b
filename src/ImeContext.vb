Imports System.Text

''' <summary>
''' The IME input context of a window: taken with ImmGetContext and handed back with
''' ImmReleaseContext on the same window handle when it is disposed.
''' </summary>
Public Class ImeContext
    Implements IDisposable

    ''' <summary>
    ''' GCS_* values of imm.h.
    ''' </summary>
    Public Enum ImmCompositionIndex As UInteger
        GCS_COMPREADSTR = &H1
        GCS_COMPSTR = &H8
        GCS_RESULTREADSTR = &H200
        GCS_RESULTSTR = &H800
    End Enum

    ''' <summary>
    ''' NI_* values of imm.h.
    ''' </summary>
    Public Enum ImmAction As UInteger
        NI_COMPOSITIONSTR = &H15
    End Enum

    ''' <summary>
    ''' CPS_* values of imm.h.
    ''' </summary>
    Public Enum ImmCompositionStringIndex As UInteger
        CPS_COMPLETE = &H1
        CPS_CONVERT = &H2
        CPS_REVERT = &H3
        CPS_CANCEL = &H4
    End Enum

    Private ReadOnly hWnd As IntPtr
    Private ReadOnly hIMC As IntPtr

    Public Sub New(ByVal hWnd As IntPtr)
        Me.hWnd = hWnd
        Me.hIMC = ImmGetContext(hWnd)
    End Sub

    ''' <summary>
    ''' Reads one of the composition strings; the first call asks for its size in bytes.
    ''' </summary>
    Public Function GetCompositionString(ByVal index As ImmCompositionIndex) As String
        Dim size As Integer = ImmGetCompositionString(Me.hIMC, index, Nothing, 0)
        If size <= 0 Then Return ""
        Dim buffer As New StringBuilder(size \ 2)
        ImmGetCompositionString(Me.hIMC, index, buffer, CUInt(size))
        Return buffer.ToString()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ImmReleaseContext(Me.hWnd, Me.hIMC)
    End Sub

End Class
