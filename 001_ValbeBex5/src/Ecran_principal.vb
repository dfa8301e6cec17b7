' Loads four pieces of text from a web server when the form opens and puts them in the news,
' alert, news-link and alert-flag controls. It then changes the alert heading when the flag reads
' "1". Each download runs in its own Try block, one after the other on the UI thread, so one
' failure leaves the others alone, but each request holds up the form until it answers or fails.
' The other handlers open dialogs or start external programs. The map items fill the shared cartes
' form with an image address, a title and a code before showing it.
Imports System.Net

Public Class Ecran_principal

    'déclaration des constantes pour la récupération de code html
    Private Const USER_AGENT As String = _
    "Mozilla/4.0 (compatible; MSIE 7.0; Windows NT 5.1; " & _
    "InfoPath.2; .NET CLR 2.0.50727; .NET CLR 3.0.04506.648; " & _
    ".NET CLR 3.5.21022; .NET CLR 3.0.4506.2152; .NET CLR 3.5.30729)"
    Private Const ACCEPT As String = _
    "image/gif, image/x-xbitmap, image/jpeg, image/pjpeg, " & _
    "application/x-shockwave-flash, application/vnd.ms-excel, " & _
    "application/vnd.ms-powerpoint, application/msword, " & _
    "application/x-ms-application, application/x-ms-xbap, " & _
    "application/vnd.ms-xpsdocument, application/xaml+xml, " & _
    "application/x-silverlight, */*"

    ' Fonction d'obtention du code source html d'une page a partir d un lien
    Function GetHTMLPage(ByVal RequestUrl As String) As String
        Try
            ' A malformed or relative address makes New Uri throw, which the Catch below turns
            ' into "".
            Dim myUri As New Uri(RequestUrl)
            ' For a scheme other than http or https, CreateDefault returns another request type,
            ' so DirectCast throws and the result is "".
            Dim myWebRequest As HttpWebRequest = _
                DirectCast(System.Net.WebRequest.CreateDefault(myUri), HttpWebRequest)
            myWebRequest.Accept = ACCEPT
            myWebRequest.UserAgent = USER_AGENT
            myWebRequest.KeepAlive = True
            Dim Resultat As String = ""
            ' Using closes the reader and the response, whether the page is read or a read fails.
            Using myWebResponse As WebResponse = myWebRequest.GetResponse()
                Using myStreamReader As New IO.StreamReader(myWebResponse.GetResponseStream())
                    Dim LigneHtml As String
                    ' The loop appends before it tests, so the final Nothing from ReadLine adds
                    ' one more vbCr. For the lines "a" and "b", the result is vbCr & "a" & vbCr &
                    ' "b" & vbCr.
                    Do
                        LigneHtml = myStreamReader.ReadLine()
                        ' Each append builds a new string, so a long page is copied again for
                        ' every line it holds.
                        Resultat = Resultat & vbCr & LigneHtml
                        ' DoEvents lets the form repaint and take input between lines, which means
                        ' other event handlers can run while this read is still going.
                        Application.DoEvents()
                    Loop Until LigneHtml Is Nothing
                    Return Resultat
                End Using
            End Using
        Catch
            Return ""
        End Try
    End Function
    Private Sub Ecran_principal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'détection des touches pressées pour le menu
        Select Case e.KeyCode
            Case Keys.Up
            Case Keys.Down
            Case Keys.Left
            Case Keys.Right
            Case Keys.Enter
        End Select
    End Sub

    ''' <summary>
    ''' Each block has its own request, response and reader variables, so its Finally closes only
    ''' what that block opened. The flag check at the end must stay after the fourth block, which is
    ''' the one that fills avis_alerte.
    ''' </summary>
    Private Sub Ecran_principal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
 

        'récupération des actualités
        Dim monHttpWebRequest As System.Net.HttpWebRequest
        ' This starts as Nothing so Finally can tell whether GetResponse was reached before a
        ' failure.
        Dim monHttpWebResponse As System.Net.HttpWebResponse = Nothing
        Dim EcranSource As System.IO.StreamReader = Nothing
        Try
            monHttpWebRequest = DirectCast(System.Net.WebRequest.Create( _
            "http://www.meteo-editeur.example/commons_allversions/actualites/actualites_meteo.htm"),  _
            HttpWebRequest)
            ' GetResponse throws a WebException when the connection fails or the server answers
            ' with an error status, which sends control to the Catch.
            monHttpWebResponse = DirectCast(monHttpWebRequest.GetResponse(), HttpWebResponse)

            'Mieux vaut utiliser un Stream car il permet de conserver le code HTML ainsi que
            'l'ensemble des balises qui le composent.
            EcranSource = New System.IO.StreamReader(monHttpWebResponse.GetResponseStream())
            ' ReadToEnd blocks until the whole body has arrived, and the text is shown unchanged.
            Actualites.Text = EcranSource.ReadToEnd()
        Catch ex As Exception
            ' The error text replaces the news, and the dark red colour sets it apart from real
            ' content.
            Actualites.Text = "Les informations n'ont pas pu être téléchargées. Vérifiez votre connexion internet."
            Actualites.ForeColor = Color.DarkRed
        Finally
            ' The response and the reader are closed separately, because either one may be Nothing
            ' depending on where the failure happened.
            If Not (monHttpWebResponse Is Nothing) Then monHttpWebResponse.Close()
            If Not (EcranSource Is Nothing) Then EcranSource.Close()
        End Try


        'récupération des alertes
        Dim monHttpWebRequest1 As System.Net.HttpWebRequest
        Dim monHttpWebResponse1 As System.Net.HttpWebResponse = Nothing
        Dim EcranSource1 As System.IO.StreamReader = Nothing
        Try
            monHttpWebRequest1 = DirectCast(System.Net.WebRequest.Create( _
            "http://www.meteo-editeur.example/commons_allversions/infos_bulles/alertes_meteo.htm"),  _
            HttpWebRequest)
            monHttpWebResponse1 = DirectCast(monHttpWebRequest1.GetResponse(), HttpWebResponse)

            'Mieux vaut utiliser un Stream car il permet de conserver le code HTML ainsi que
            'l'ensemble des balises qui le composent.
            EcranSource1 = New System.IO.StreamReader(monHttpWebResponse1.GetResponseStream())
            ' This text is later copied into the SMS form by Button2, and it is recoloured by the
            ' flag check below.
            Alerte.Text = EcranSource1.ReadToEnd()
        Catch ex As Exception
            ' This failure path matches the news block: an inline message in dark red rather than
            ' a message box.
            Alerte.Text = "Les informations n'ont pas pu être téléchargées. Vérifiez votre connexion internet."
            Alerte.ForeColor = Color.DarkRed
        Finally
            If Not (monHttpWebResponse1 Is Nothing) Then monHttpWebResponse1.Close()
            If Not (EcranSource1 Is Nothing) Then EcranSource1.Close()
        End Try

        'récupération des liens des actualités
        Dim monHttpWebRequest2 As System.Net.HttpWebRequest
        Dim monHttpWebResponse2 As System.Net.HttpWebResponse = Nothing
        Dim EcranSource2 As System.IO.StreamReader = Nothing
        Try
            monHttpWebRequest2 = DirectCast(System.Net.WebRequest.Create( _
            "http://www.meteo-editeur.example/commons_allversions/actualites/liens_actualites_meteo.htm"),  _
            HttpWebRequest)
            monHttpWebResponse2 = DirectCast(monHttpWebRequest2.GetResponse(), HttpWebResponse)

            'Mieux vaut utiliser un Stream car il permet de conserver le code HTML ainsi que
            'l'ensemble des balises qui le composent.
            EcranSource2 = New System.IO.StreamReader(monHttpWebResponse2.GetResponseStream())
            liens.Text = EcranSource2.ReadToEnd()
        Catch ex As Exception
            ' On failure liens stays empty, and "> Lire plus..." then opens a blank page.
            MsgBox("Les informations n'ont pas pu être téléchargées. " & _
            "Vérifiez votre connexion internet.", MsgBoxStyle.Critical, "Impossible d'afficher la page")
        Finally
            If Not (monHttpWebResponse2 Is Nothing) Then monHttpWebResponse2.Close()
            If Not (EcranSource2 Is Nothing) Then EcranSource2.Close()
        End Try


        'récupération des avis d'alertes
        Dim monHttpWebRequest3 As System.Net.HttpWebRequest
        Dim monHttpWebResponse3 As System.Net.HttpWebResponse = Nothing
        Dim EcranSource3 As System.IO.StreamReader = Nothing
        Try
            monHttpWebRequest3 = DirectCast(System.Net.WebRequest.Create( _
            "http://www.meteo-editeur.example/synchronisation_versions2.5m/alerte.htm"),  _
            HttpWebRequest)
            monHttpWebResponse3 = DirectCast(monHttpWebRequest3.GetResponse(), HttpWebResponse)

            'Mieux vaut utiliser un Stream car il permet de conserver le code HTML ainsi que
            'l'ensemble des balises qui le composent.
            EcranSource3 = New System.IO.StreamReader(monHttpWebResponse3.GetResponseStream())
            ' The whole body is kept as the flag, with no trimming.
            avis_alerte.Text = EcranSource3.ReadToEnd()
        Catch ex As Exception
            ' On failure avis_alerte keeps whatever text it already held, and the check below
            ' decides on that text.
            MsgBox("Les informations n'ont pas pu être téléchargées. " & _
            "Vérifiez votre connexion internet.", MsgBoxStyle.Critical, "Impossible d'afficher la page")
        Finally
            If Not (monHttpWebResponse3 Is Nothing) Then monHttpWebResponse3.Close()
            If Not (EcranSource3 Is Nothing) Then EcranSource3.Close()
        End Try

        ' Only an exact match counts. A body of "1" followed by a line break, or " 1", fails the
        ' comparison and leaves the heading unchanged.
        If avis_alerte.Text = "1" Then
            Label2.Text = "Alerte météorologique en cours:"
            Label2.ForeColor = Color.DarkRed
            ' This also turns a successfully downloaded alert dark red, the same colour used for
            ' the download-error text.
            Alerte.ForeColor = Color.DarkRed
        End If
    End Sub

    Private Sub MenuItem11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        ' Closing this form ends its dialogs' host window.
        Close()
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        ' The program is started by file name alone, so it must be found in the working directory
        ' or on the system path.
        Dim monProcessus As New System.Diagnostics.Process()
        monProcessus.StartInfo.FileName = "pWord.exe"
        monProcessus.Start()
        ' Close frees this Process object's resources without waiting for or stopping the program
        ' it started.
        monProcessus.Close()
    End Sub
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The browser takes the link as text, so an empty one (a failed download) opens a blank page.
        Smartnavigator.WebBrowser1.Navigate(liens.Text)
        ' ShowDialog blocks until the browser form is closed. Navigate is called first so the page
        ' starts loading before the form appears.
        Smartnavigator.ShowDialog()
    End Sub
    Private Sub MenuItem12_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Smartnavigator.ShowDialog()
    End Sub

    Private Sub MenuItem14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem14.Click
        Dim monProcessus As New System.Diagnostics.Process()
        monProcessus.StartInfo.FileName = "PhoneAgent.exe"
        monProcessus.Start()
        monProcessus.Close()
    End Sub

    Private Sub MenuItem15_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem15.Click
        ' The SMS form is shown as it was last left, including any state set by Button2.
        envoi_sms.ShowDialog()
    End Sub

    Private Sub MenuItem16_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem16.Click
        envoi_email.ShowDialog()
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        calculator.ShowDialog()
    End Sub

    ''' <summary>
    ''' This sends the current alert text by SMS. Disabling the body box keeps the user from editing
    ''' the text before sending.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        envoi_sms.TextBox_smsbody.Text = Alerte.Text
        envoi_sms.TextBox_smsbody.Enabled = False
        envoi_sms.ShowDialog()
    End Sub

    Private Sub MenuItem12_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        ' Every map item follows the same order: the image address, the title and the code are set
        ' on cartes before ShowDialog, so the form opens already showing the chosen map.
        cartes.WebBrowser1.Navigate(New System.Uri("http://france.meteofrance.com/generated/integration/img/vigilance/fr.gif?0.48000808734902733"))
        cartes.texte_accueil.Text = "Vigilance Météo France"
        ' Each menu item gives cartes a different code, from "1" to "7", so the form can tell
        ' which map it is showing.
        cartes.code.Text = "1"
        cartes.ShowDialog()
    End Sub

    Private Sub MenuItem18_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem18.Click
        ' This map uses the same preparation steps as the other map items, with its own image,
        ' title and code "2".
        cartes.WebBrowser1.Navigate(New System.Uri("http://meteoalerte.com/france/france.gif?1243239615"))
        cartes.texte_accueil.Text = "Avis d'évènements dangereux"
        cartes.code.Text = "2"
        cartes.ShowDialog()
    End Sub

    Private Sub MenuItem19_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem19.Click
        ' Code "3" goes with this image and title.
        cartes.WebBrowser1.Navigate(New System.Uri("http://www.meteorologic.net/map/radar/10orage_petit.gif"))
        cartes.texte_accueil.Text = "Détection des cellules orageuses"
        cartes.code.Text = "3"
        cartes.ShowDialog()
    End Sub

    Private Sub MenuItem20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem20.Click
        ' Code "4" goes with this image and title.
        cartes.WebBrowser1.Navigate(New System.Uri("http://meteocentre.com/lightning/foudrefr_zeus.gif"))
        cartes.texte_accueil.Text = "Radar d'impacts de foudre en France"
        cartes.code.Text = "4"
        cartes.ShowDialog()
    End Sub

    Private Sub MenuItem21_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem21.Click
        ' Code "5"; the image here is an animation that the browser control plays.
        cartes.WebBrowser1.Navigate(New System.Uri("http://meteocentre.com/lightning/eur_zeus_anim.gif"))
        cartes.texte_accueil.Text = "Radar animé d'impacts de foudre en Europe"
        cartes.code.Text = "5"
        cartes.ShowDialog()
    End Sub

    Private Sub MenuItem22_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem22.Click
        ' Code "6"; the address is passed through System.Uri, which throws before navigation if it
        ' is malformed.
        cartes.WebBrowser1.Navigate(New System.Uri("http://www.sat24.com/images.php?country=fr&sat=&1206871469750"))
        cartes.texte_accueil.Text = "Carte satellite animée France"
        cartes.code.Text = "6"
        cartes.ShowDialog()
    End Sub

    Private Sub MenuItem23_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem23.Click
        ' Code "7" is the last code in the series.
        cartes.WebBrowser1.Navigate(New System.Uri("http://www.sat24.com/images.php?country=eu&type=zoom&format=640x480001001&rnd=845969"))
        cartes.texte_accueil.Text = "Carte satellite animée Europe"
        cartes.code.Text = "7"
        cartes.ShowDialog()
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        ' Each of the remaining menu items opens a single modal dialog, and control returns here
        ' only when that dialog closes.
        alerte_zenretix.ShowDialog()
    End Sub

    Private Sub MenuItem24_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem24.Click
        ' This opens the update form modally, with nothing set on it beforehand.
        Update_form.ShowDialog()
    End Sub

    Private Sub MenuItem10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        ' This opens the about form modally.
        about.ShowDialog()
    End Sub
End Class
