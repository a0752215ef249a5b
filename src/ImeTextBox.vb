''' <summary>
''' The text box of the sentence to speak. It hands on the reading of each text that the IME
''' settles.
''' </summary>
Public Class ImeTextBox
    Inherits TextBox

    Private Const WM_IME_COMPOSITION As Integer = &H10F

    ''' <summary>
    ''' Raised with the reading (GCS_RESULTREADSTR) of the text that the IME has settled.
    ''' </summary>
    Public Event ResultReading(ByVal sender As Object, ByVal reading As String)

    Protected Overrides Sub WndProc(ByRef m As Message)
        If m.Msg = WM_IME_COMPOSITION AndAlso (m.LParam.ToInt64() And ImeContext.ImmCompositionIndex.GCS_RESULTREADSTR) <> 0 Then
            Using context As New ImeContext(Me.Handle)
                Me.OnResultReading(context.GetCompositionString(ImeContext.ImmCompositionIndex.GCS_RESULTREADSTR))
            End Using
        End If
        MyBase.WndProc(m)
    End Sub

    Friend Sub OnResultReading(ByVal reading As String)
        RaiseEvent ResultReading(Me, reading)
    End Sub

End Class
