''' <summary>
''' Small screen whose single menu item closes it; it keeps no state.
''' </summary>
Public Class about

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Me.Close()
    End Sub
End Class
