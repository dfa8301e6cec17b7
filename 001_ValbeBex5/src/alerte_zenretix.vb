''' <summary>
''' Alerter par e-mail, addressed to the publisher, Nuage Logiciels.
''' </summary>
Public Class alerte_zenretix
    Inherits envoi_email

    Private Sub alerte_zenretix_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Alerter Nuage Logiciels"
        texte_accueil.Text = "Alerter Nuage Logiciels"
        TextBox_contact.Text = "alertes@meteo-editeur.example"
    End Sub
End Class
