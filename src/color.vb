Namespace Radar

    ''' <summary>
    ''' Radar colours of the selected team. NumericUpDown5-7 are the home R, G, B channels and
    ''' NumericUpDown10-8 the away R, G, B channels; the radar-colour save on Form1 scales them to
    ''' 0-31 into NumericUpDown11-16 and builds the bit strings in TextBox12-21.
    ''' OK only hides the window, so the default instance keeps the values for the save.
    ''' </summary>
    Public Class color

        Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
            Me.Hide()
        End Sub

    End Class

End Namespace
