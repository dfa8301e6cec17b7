''' <summary>
''' Main screen of the second program. Its menu shows the map screen or the calculator through their
''' default instances without waiting for them, or closes this screen.
''' </summary>
Public Class Ecran_principal

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        maps.Show()
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        calculator.Show()
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        Close()
    End Sub
End Class
