''' <summary>
''' A form that shows weather map images in a WebBrowser, with one menu item per map. Each map
''' handler starts navigation to an image address, sets the caption texte_accueil, and writes a
''' number from 1 to 7 into the control code. When the page arrives, the Navigated handler reads
''' that number and disables the menu item that loaded it. Nothing in this class re-enables those
''' items, so each map can be picked only once per form instance. Other menu items return to the
''' main screen, reload the page, or open the SMS and email dialogs marked as opened from this form.
''' </summary>
Public Class cartes


    ''' <summary>
    ''' This runs after navigation completes, so code already holds the number written by the click
    ''' handler that started it. For example, MenuItem12 writes "4", and once the image loads
    ''' MenuItem12 is disabled. If code holds any other text, nothing is disabled.
    ''' </summary>
    Private Sub WebBrowser1_Navigated(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatedEventArgs) Handles WebBrowser1.Navigated
        If code.Text = "1" Then
            MenuItem8.Enabled = False
        End If
        If code.Text = "2" Then
            MenuItem9.Enabled = False
        End If
        If code.Text = "3" Then
            MenuItem11.Enabled = False
        End If
        If code.Text = "4" Then
            MenuItem12.Enabled = False
        End If
        If code.Text = "5" Then
            MenuItem13.Enabled = False
        End If
        If code.Text = "6" Then
            MenuItem14.Enabled = False
        End If
        If code.Text = "7" Then
            MenuItem15.Enabled = False
        End If

    End Sub

    Private Sub webBrowser1_CanGoBackChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        
    End Sub
    Private Sub webBrowser1_CanGoForwardChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub cartes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        'HAUT
        If e.KeyCode = Keys.Up Then


        End If

        'BAS
        If e.KeyCode = Keys.Down Then


        End If

        'GAUCHE
        If e.KeyCode = Keys.Left Then


        End If

        'DROITE
        If e.KeyCode = Keys.Right Then

        End If

        If e.KeyCode = Keys.Enter Then
        End If

    End Sub

    ''' <summary>
    ''' The form is closed before the main screen's default instance is shown, so the main screen
    ''' becomes the visible window in its place.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Me.Close()
        Ecran_principal.Show()
    End Sub

    ''' <summary>
    ''' This reloads whatever address is currently loaded. It does not change code or the menu
    ''' items.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Me.WebBrowser1.Refresh()
    End Sub

    ''' <summary>
    ''' The caption changes and code is set as soon as navigation starts. The menu item is disabled
    ''' only later, in the Navigated handler.
    ''' </summary>
    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        WebBrowser1.Navigate(New Uri("http://france.meteofrance.com/generated/integration/img/vigilance/fr.gif?0.48000808734902733"))
        texte_accueil.Text = "Vigilance Météo France"
        code.Text = "1"
    End Sub

    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        WebBrowser1.Navigate(New Uri("http://meteoalerte.com/france/france.gif?1243239615"))
        texte_accueil.Text = "Avis d'évènements dangereux"
        code.Text = "2"
    End Sub

    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        WebBrowser1.Navigate(New Uri("http://www.meteorologic.net/map/radar/10orage_petit.gif"))
        texte_accueil.Text = "Détection des cellules orageuses"
        code.Text = "3"
    End Sub

    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        WebBrowser1.Navigate(New Uri("http://meteocentre.com/lightning/foudrefr_zeus.gif"))
        texte_accueil.Text = "Radar d'impacts de foudre en France"
        code.Text = "4"
    End Sub

    Private Sub MenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        WebBrowser1.Navigate(New Uri("http://meteocentre.com/lightning/eur_zeus_anim.gif"))
        texte_accueil.Text = "Radar animé d'impacts de foudre en Europe"
        code.Text = "5"
    End Sub

    Private Sub MenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem14.Click
        WebBrowser1.Navigate(New Uri("http://www.sat24.com/images.php?country=fr&sat=&1206871469750"))
        texte_accueil.Text = "Carte satellite animée France"
        code.Text = "6"
    End Sub

    Private Sub MenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem15.Click
        WebBrowser1.Navigate(New Uri("http://www.sat24.com/images.php?country=eu&type=zoom&format=640x480001001&rnd=845969"))
        texte_accueil.Text = "Carte satellite animée Europe"
        code.Text = "7"
    End Sub


    ''' <summary>
    ''' ouvert_depuis is filled in before the dialog opens, so the dialog can tell which form opened
    ''' it. ShowDialog blocks here until the dialog closes.
    ''' </summary>
    Private Sub MenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem17.Click
        envoi_sms.ouvert_depuis.Text = "cartes"
        envoi_sms.ShowDialog()
    End Sub

    ''' <summary>
    ''' This works the same way as the SMS item, but for the email dialog.
    ''' </summary>
    Private Sub MenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem18.Click
        envoi_email.ouvert_depuis.Text = "cartes"
        envoi_email.ShowDialog()
    End Sub
End Class
