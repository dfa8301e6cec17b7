''' <summary>
''' Wraps a WebBrowser control in a small browser form. The address box and menu items send
''' navigation commands, and the control's events feed state back into the form. Navigated rewrites
''' the box with the URL actually loaded, and the CanGoBackChanged and CanGoForwardChanged handlers
''' enable or disable the back and forward items to match the control's history. The exit item stops
''' loading, shows Ecran_principal and closes this form.
''' </summary>
Public Class Smartnavigator
    Private Sub Button_navig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_navig.Click
        ' The address goes to the browser as typed, so an empty box or an address without a scheme
        ' is the browser's to complete.
        WebBrowser1.Navigate(Adresse.Text)
    End Sub

    Private Sub WebBrowser1_Navigated(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatedEventArgs) Handles WebBrowser1.Navigated
        ' This runs after every completed navigation, including link clicks, history moves and the
        ' fixed-address items. The box then shows the URL that loaded, not the text that was
        ' typed.
        Adresse.Text = WebBrowser1.Url.ToString()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' The CanGoBackChanged handler below enables and disables this menu item.
        WebBrowser1.GoBack()
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        WebBrowser1.GoForward()
    End Sub

    Private Sub webBrowser1_CanGoBackChanged(ByVal sender As Object, ByVal e As EventArgs) Handles WebBrowser1.CanGoBackChanged
        ' This fires when CanGoBack changes value, so the item follows the history as pages load.
        ' The forward handler does the same for MenuItem3.
        Me.MenuItem2.Enabled = WebBrowser1.CanGoBack
    End Sub

    Private Sub webBrowser1_CanGoForwardChanged(ByVal sender As Object, ByVal e As EventArgs) Handles WebBrowser1.CanGoForwardChanged
        Me.MenuItem3.Enabled = WebBrowser1.CanGoForward
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        WebBrowser1.Refresh()
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        WebBrowser1.Stop()
        ' The main screen is shown again and this form closes; stopping first
        ' keeps the page from loading behind it.
        Ecran_principal.Show()
        Me.Close()
    End Sub

    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        ' Each of these items navigates to a fixed Uri, and Navigated then copies it into the
        ' address box.
        WebBrowser1.Navigate(New Uri("http://www.google.fr/"))
    End Sub

    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        WebBrowser1.Navigate(New Uri("http://www.bing.com/"))
    End Sub

    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        WebBrowser1.Navigate(New Uri("http://fr.yahoo.com/"))
    End Sub

    Private Sub MenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        WebBrowser1.Navigate(New Uri("http://www.wikipedia.fr/"))
    End Sub

    Private Sub MenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem15.Click
        WebBrowser1.Navigate(New Uri("http://www.atelier-logiciel.example/"))

    End Sub

    Private Sub MenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem17.Click
        ' This stops the current load but, unlike MenuItem5, keeps this form open.
        WebBrowser1.Stop()
    End Sub
End Class
