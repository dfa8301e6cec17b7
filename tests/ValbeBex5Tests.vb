Imports System.Net
Imports ValbeBex._5

''' <summary>001_ValbeBex5, the weather-watch program, used from its main screen.</summary>
Public Class ValbeBex5Tests
    ''' <summary>
    ''' Host folder names under stubs/site. Site reads the expected page texts from them, and the
    ''' tests compare the screens' texts with these files.
    ''' </summary>
    Private Const Editeur As String = "www.meteo-editeur.example"
    Private Const Updates As String = "www.meteo-updates.example"

    ''' <summary>
    ''' Reading the default instance builds a new main screen when none exists or the last one was
    ''' disposed. After a test clears it, or Quitter closes it, the next call starts fresh. Show is
    ''' modeless, so this returns at once.
    ''' </summary>
    Private Shared Function Main() As Ecran_principal
        Dim f As Ecran_principal = MyProject5.Forms.Ecran_principal
        If Not f.Visible Then f.Show()
        Return f
    End Function

    ' Mono's engine-less browsers share one flag: disposing any of them (a map screen's) leaves a
    ' browser made earlier unable to navigate. So, as in the program, the browser screen is made
    ' as it opens.
    Private Shared Sub NoBrowserScreenYet()
        ' Collecting and running pending finalizers now lets the browsers that earlier tests
        ' dropped be finalized before the next one is made, rather than while it is in use.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        ' With the default instance cleared, the next read of Smartnavigator builds the browser
        ' screen at the moment it is opened.
        MyProject5.Forms.Smartnavigator = Nothing
    End Sub

    <Fact>
    Public Sub Start_shows_news_and_alert_from_the_site_with_the_alert_heading_red()
        Run(Sub()
                ' Cleared so that a new main screen is built and loads its texts within this test,
                ' instead of keeping the texts from an earlier one.
                MyProject5.Forms.Ecran_principal = Nothing
                Dim f As Ecran_principal = Main()
                ' Each box shows the fetched page's text unchanged, so the expected value is the
                ' file itself.
                Assert.Equal(Site(Editeur, "commons_allversions/actualites/actualites_meteo.htm"), f.Actualites.Text)
                Assert.Equal(Site(Editeur, "commons_allversions/infos_bulles/alertes_meteo.htm"), f.Alerte.Text)
                Assert.Equal(Site(Editeur, "commons_allversions/actualites/liens_actualites_meteo.htm"), f.liens.Text)
                ' With an alert on the site, the heading reads as a current alert and turns dark
                ' red. When the fetch fails, it reads as the last alert instead.
                Assert.Equal("Alerte météorologique en cours:", f.Label2.Text)
                Assert.Equal(Color.DarkRed, f.Label2.ForeColor)
            End Sub)
    End Sub

    <Fact>
    Public Sub Start_without_the_site_shows_the_error_texts_and_Lire_plus_a_blank_browser()
        Run(Sub()
                NoBrowserScreenYet()
                Dim saved As IWebProxy = WebRequest.DefaultWebProxy
                ' Downloads fail through this proxy, which points at a local port where no proxy
                ' is expected to answer. Finally puts the saved proxy back even if Play throws, so
                ' later tests reach the site again.
                WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:9")
                ' A new screen rather than the default one, so the shared main screen keeps its
                ' fetched texts for the other tests.
                Dim f As New Ecran_principal()
                Try
                    ' With no steps, Play only shows the screen. Its timer closes each error box
                    ' that appears while the screen loads and keeps the box texts in Messages.
                    Play(AddressOf f.Show)
                Finally
                    WebRequest.DefaultWebProxy = saved
                End Try
                Dim failed As String = "Les informations n'ont pas pu être téléchargées. Vérifiez votre connexion internet."
                Assert.Equal(failed, f.Actualites.Text)
                Assert.Equal(failed, f.Alerte.Text)
                ' Exactly two error boxes appeared during the load, and both carried the failure
                ' text.
                Assert.Equal(New String() {failed, failed}, Messages.ToArray())
                Assert.Equal("Dernière alerte météorologique:", f.Label2.Text)
                ' Lire plus still opens the browser when nothing was fetched. Its MenuItem5 must
                ' close the browser so that Play's timer can stop.
                Play(AddressOf f.Button1.PerformClick,
                     Sub()
                         Assert.True(MyProject5.Forms.Smartnavigator.Visible)
                         MyProject5.Forms.Smartnavigator.MenuItem5.PerformClick()
                     End Sub)
                ' Closes the extra screen built for this test so that it does not stay open into
                ' later ones.
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Lire_plus_opens_the_browser_whose_Quitter_returns_to_the_main_screen()
        Run(Sub()
                NoBrowserScreenYet()
                Dim f As Ecran_principal = Main()
                ' Assigned inside the step because the browser screen exists only once Lire plus
                ' has opened it; the last step and the asserts use this same instance.
                Dim nav As Smartnavigator = Nothing
                Play(AddressOf f.Button1.PerformClick,
                     Sub()
                         nav = MyProject5.Forms.Smartnavigator
                         Assert.True(nav.Visible)
                         ' A full address, a bare host and an empty field. Button_navig must
                         ' accept all three without throwing; any exception is kept by Play and
                         ' rethrown once the screens are closed.
                         For Each typed As String In New String() {"http://www.meteo-editeur.example/", "www.meteo-editeur.example", ""}
                             nav.Adresse.Text = typed
                             nav.Button_navig.PerformClick()
                         Next
                         ' Each of these browser menu items is clicked once, and the test checks
                         ' only that none of them throws.
                         For Each item As MenuItem In New MenuItem() {nav.MenuItem2, nav.MenuItem3, nav.MenuItem4, nav.MenuItem17, nav.MenuItem10, nav.MenuItem11, nav.MenuItem12, nav.MenuItem13, nav.MenuItem15}
                             item.PerformClick()
                         Next
                     End Sub,
                     Sub() nav.MenuItem5.PerformClick())
                ' Quitter hides the browser, while the main screen it came from stays visible.
                Assert.False(nav.Visible)
                Assert.True(f.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub Transferer_par_SMS_puts_the_alert_in_a_locked_body()
        Run(Sub()
                ' Cleared so this test gets a new SMS screen that no earlier test has touched.
                MyProject5.Forms.envoi_sms = Nothing
                Dim f As Ecran_principal = Main()
                ' Reading the default instance here builds the SMS screen before Button2 is
                ' clicked. The click then shows this same screen, and body refers to its field.
                Dim body As TextBox = MyProject5.Forms.envoi_sms.TextBox_smsbody
                Dim shown As String = Nothing, locked As Boolean
                Play(AddressOf f.Button2.PerformClick,
                     Sub()
                         ' The text and the lock state are captured inside the step, before
                         ' MenuItem6 closes the screen, because the asserts run only after Play
                         ' returns.
                         shown = body.Text
                         locked = Not body.Enabled
                         MyProject5.Forms.envoi_sms.MenuItem6.PerformClick()
                     End Sub)
                ' The body holds the main screen's alert text unchanged, and the field is disabled
                ' so that the text cannot be edited.
                Assert.Equal(f.Alerte.Text, shown)
                Assert.True(locked)
            End Sub)
    End Sub

    <Fact>
    Public Sub SMS_to_a_typed_number_with_a_canned_message_goes_out_with_the_signature()
        Run(Sub()
                MyProject5.Forms.envoi_sms = Nothing
                ' A new outbox for this test. NewOutbox creates only the folder, so the file
                ' exists only once something is sent.
                Dim outbox As String = NewOutbox()
                Dim sms As envoi_sms = MyProject5.Forms.envoi_sms
                ' Main() is evaluated when the delegate is made, before Play starts. MenuItem15
                ' opens the SMS screen from the main menu.
                Play(AddressOf Main().MenuItem15.PerformClick,
                     Sub()
                         sms.TextBox_contact.Text = "0699887766"
                         ' MenuItem11 and MenuItem12 each replace the body with a canned text, and
                         ' the second one is what gets sent.
                         sms.MenuItem11.PerformClick()
                         Assert.Equal("Je suis en danger. J'ai besoin d'aide.", sms.TextBox_smsbody.Text)
                         sms.MenuItem12.PerformClick()
                     End Sub,
                     AddressOf sms.MenuItem2.PerformClick)
                ' A single confirmation box, naming the typed number as the recipient.
                Assert.Equal(New String() {"Message correctement envoyé à 0699887766."}, Messages.ToArray())
                ' The stub's outbox record has four parts: the kind and number, an empty subject
                ' line because an SMS has none, the body, then the separator. Inside the body, the
                ' canned text and the signature line are joined by vbCrLf on every platform, while
                ' the record's own breaks follow Environment.NewLine.
                Assert.Equal("SMS to 0699887766" & Environment.NewLine & "Subject: " & Environment.NewLine &
                             "Appelez moi d'urgence." & vbCrLf & ">SMS envoyé par ZENRETIX Surveillance météorologique 2.5 Mobile" &
                             Environment.NewLine & "----" & Environment.NewLine, File.ReadAllText(outbox))
                ' After a successful send, the screen is hidden and the recipient field is cleared
                ' for the next message.
                Assert.False(sms.Visible)
                Assert.Equal("", sms.TextBox_contact.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SMS_without_a_recipient_asks_for_one_and_unlocks_the_fields()
        Run(Sub()
                MyProject5.Forms.envoi_sms = Nothing
                Dim outbox As String = NewOutbox()
                Dim sms As envoi_sms = MyProject5.Forms.envoi_sms
                Dim unlocked As Boolean
                Play(AddressOf Main().MenuItem15.PerformClick,
                     Sub()
                         ' Both fields are filled before MenuItem4, yet the send in the next step
                         ' is refused for want of a recipient, while the body text survives.
                         sms.TextBox_contact.Text = "0699887766"
                         sms.TextBox_smsbody.Text = "Grêle"
                         sms.MenuItem4.PerformClick()
                     End Sub,
                     AddressOf sms.MenuItem2.PerformClick,
                     Sub()
                         ' Read after the refused send: the two fields, the contact button and the
                         ' send item are all enabled again.
                         unlocked = sms.TextBox_contact.Enabled AndAlso sms.TextBox_smsbody.Enabled AndAlso sms.Button_contact.Enabled AndAlso sms.MenuItem2.Enabled
                         Assert.Equal("Alerter par sms", sms.Text)
                         Assert.Equal("Grêle", sms.TextBox_smsbody.Text)
                         sms.MenuItem6.PerformClick()
                     End Sub)
                Assert.Equal(New String() {"Erreur. Ajouter un destinataire au message."}, Messages.ToArray())
                Assert.True(unlocked)
                ' No file means nothing reached the outbox, since NewOutbox created only the
                ' folder.
                Assert.False(File.Exists(outbox))
            End Sub)
    End Sub

    ' Picks the second contact in the phone's contact list.
    Private Shared Sub PickSecondContact()
        ' Runs as its own step while the contact dialog, opened modally by the step before, is
        ' running its message loop. Setting DialogResult closes that modal dialog, and the stub
        ' then turns the selection into SelectedContact.
        For Each form As Form In Application.OpenForms
            Dim dialog As Microsoft.WindowsMobile.Forms.ChooseContactDialog = TryCast(form, Microsoft.WindowsMobile.Forms.ChooseContactDialog)
            If dialog IsNot Nothing Then
                ' Index 1 is the second contact because the stub adds list items and Contacts in
                ' the same order and skips the same lines for both.
                dialog.List.SelectedIndex = 1
                dialog.DialogResult = DialogResult.OK
                Return
            End If
        Next
        ' With no dialog open, the step fails. Play then closes the modal screens still open and
        ' rethrows this exception.
        Throw New InvalidOperationException("No contact dialog is open.")
    End Sub

    <Fact>
    Public Sub SMS_contact_chosen_with_the_button_gets_the_message()
        Run(Sub()
                MyProject5.Forms.envoi_sms = Nothing
                Dim outbox As String = NewOutbox()
                Dim sms As envoi_sms = MyProject5.Forms.envoi_sms
                Play(AddressOf Main().MenuItem15.PerformClick,
                     AddressOf sms.Button_contact.PerformClick,
                     AddressOf PickSecondContact,
                     Sub()
                         ' The field shows the chosen contact's first name, and the label switches
                         ' from asking for a number to asking for a name.
                         Assert.Equal("Bruno", sms.TextBox_contact.Text)
                         Assert.Equal("Nom du destinataire:", sms.label_contact.Text)
                         sms.TextBox_smsbody.Text = "Orage"
                         sms.MenuItem2.PerformClick()
                     End Sub)
                ' The outbox record carries the contact's mobile number, while the confirmation
                ' box names the contact by first name.
                Assert.StartsWith("SMS to 0623456789", File.ReadAllText(outbox))
                Assert.Equal(New String() {"Message correctement envoyé à Bruno."}, Messages.ToArray())
            End Sub)
    End Sub

    <Fact>
    Public Sub Email_to_a_typed_address_goes_out_through_the_first_account()
        Run(Sub()
                ' Cleared so that both sends go through one new e-mail screen.
                MyProject5.Forms.envoi_email = Nothing
                Dim outbox As String = NewOutbox()
                Dim mail As envoi_email = MyProject5.Forms.envoi_email
                ' Two e-mails one after the other through the same screen: the second finds it unlocked.
                For Each address As String In New String() {"voisin@exemple.example", "mairie@exemple.example"}
                    ' Main() is read on each pass; it gives the same default main screen unless
                    ' that screen was disposed.
                    Play(AddressOf Main().MenuItem16.PerformClick,
                         Sub()
                             Assert.Equal("Alerter par e-mail", mail.Text)
                             Assert.True(mail.TextBox_contact.Enabled AndAlso mail.TextBox_emailbody.Enabled AndAlso mail.Button_contact.Enabled AndAlso mail.MenuItem1.Enabled AndAlso mail.MenuItem2.Enabled)
                             mail.TextBox_contact.Text = address
                             mail.TextBox_emailbody.Text = "Tornade en approche."
                             mail.MenuItem2.PerformClick()
                         End Sub)
                Next
                ' One record per send, in sending order. Each holds the stub's only account name,
                ' the recipient, the screen heading as the subject, and then the body.
                Dim sent As String = "E-mail (Messagerie) to {0}" & Environment.NewLine & "Subject: Alerter par e-mail" &
                                     Environment.NewLine & "Tornade en approche." & Environment.NewLine & "----" & Environment.NewLine
                Assert.Equal(String.Format(sent, "voisin@exemple.example") & String.Format(sent, "mairie@exemple.example"), File.ReadAllText(outbox))
                ' One confirmation box per send, each naming the typed address.
                Assert.Equal(New String() {"E-mail correctement envoyé à voisin@exemple.example.", "E-mail correctement envoyé à mairie@exemple.example."}, Messages.ToArray())
            End Sub)
    End Sub

    <Fact>
    Public Sub Email_Contacts_button_fills_the_address_of_the_chosen_contact()
        Run(Sub()
                MyProject5.Forms.envoi_email = Nothing
                Dim mail As envoi_email = MyProject5.Forms.envoi_email
                Dim address As String = Nothing
                Play(AddressOf Main().MenuItem16.PerformClick,
                     AddressOf mail.Button_contact.PerformClick,
                     AddressOf PickSecondContact,
                     Sub()
                         ' Captured before MenuItem6 closes the screen without sending.
                         address = mail.TextBox_contact.Text
                         mail.MenuItem6.PerformClick()
                     End Sub)
                ' The second contact's e-mail address: this screen fills the field from the
                ' contact's e-mail, where the SMS screen shows the first name.
                Assert.Equal("bruno.lefevre@exemple.example", address)
            End Sub)
    End Sub

    <Fact>
    Public Sub Alerter_Nuage_Logiciels_mails_the_publisher()
        Run(Sub()
                MyProject5.Forms.alerte_zenretix = Nothing
                Dim outbox As String = NewOutbox()
                ' alerte_zenretix inherits the e-mail screen. Its Load sets the headings and a
                ' fixed recipient, so the step types only the body.
                Dim alert As alerte_zenretix = MyProject5.Forms.alerte_zenretix
                Play(AddressOf Main().MenuItem3.PerformClick,
                     Sub()
                         Assert.Equal("Alerter Nuage Logiciels", alert.Text)
                         Assert.Equal("Alerter Nuage Logiciels", alert.texte_accueil.Text)
                         alert.TextBox_emailbody.Text = "Trombe marine observée au large."
                         alert.MenuItem2.PerformClick()
                     End Sub)
                Dim sent As String = File.ReadAllText(outbox)
                ' The recipient set in Load reaches the outbox record, which is written by the
                ' same send path as an ordinary e-mail.
                Assert.StartsWith("E-mail (Messagerie) to alertes@meteo-editeur.example", sent)
                Assert.Contains("Trombe marine observée au large.", sent)
            End Sub)
    End Sub

    <Fact>
    Public Sub Editer_un_rapport_and_Par_telephone_start_their_programs()
        ' The log sits in the folder that NewOutbox made. NewOutbox also sets PHONE_OUTBOX in this
        ' process's environment, which programs started afterwards inherit.
        Dim log As String = Path.Combine(Path.GetDirectoryName(NewOutbox()), "phone-programs.log")
        ' Run is used without Play because both menu items return without leaving a screen that
        ' needs steps.
        Run(Sub()
                Main().MenuItem7.PerformClick()
                Main().MenuItem14.PerformClick()
            End Sub)
        ' LogLines waits up to 20 seconds for two lines and sorts them, since the two programs may
        ' write in either order.
        Assert.Equal(New String() {"PhoneAgent.exe started", "pWord.exe started"}, LogLines(log, 2))
    End Sub

    <Fact>
    Public Sub Chronometer_gives_a_kilometre_for_three_seconds_and_resets()
        Run(Sub()
                ' Cleared so that the chronometer starts from zero.
                MyProject5.Forms.calculator = Nothing
                Dim c As calculator = MyProject5.Forms.calculator
                ' Start, then wait, then stop and check. Until throws NotYet while the seconds
                ' label differs from "03", so Play retries that step on later ticks.
                Play(AddressOf Main().MenuItem8.PerformClick,
                     AddressOf c.Button1.PerformClick,
                     Until(Function() c.durée_secondes.Text = "03"),
                     Sub()
                         ' Stopping during the third second gives a distance of "1". The label
                         ' becomes visible, and Button1 turns back into its start button.
                         c.Button1.PerformClick()
                         Assert.Equal("1", c.distance.Text)
                         Assert.True(c.distance.Visible)
                         Assert.Equal("Démarrer chronomètrage", c.Button1.Text)
                         ' MenuItem2 resets both the time and the distance labels to "00", and
                         ' MenuItem1 then closes the screen.
                         c.MenuItem2.PerformClick()
                         Assert.Equal("00", c.durée_secondes.Text)
                         Assert.Equal("00", c.distance.Text)
                         c.MenuItem1.PerformClick()
                     End Sub)
                Assert.False(c.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub Update_search_offers_the_update_and_its_button_opens_the_download_page()
        Run(Sub()
                MyProject5.Forms.Update_form = Nothing
                NoBrowserScreenYet()
                Dim u As Update_form = MyProject5.Forms.Update_form
                ' A 50 ms interval for the Recherche timer shortens the wait for the search
                ' result.
                u.Recherche.Interval = 50
                Dim text As String = Nothing
                ' After Button1 starts the search, Until holds back the later steps until Button2,
                ' the offer to update, appears.
                Play(AddressOf Main().MenuItem24.PerformClick,
                     AddressOf u.Button1.PerformClick,
                     Until(Function() u.Button2.Visible),
                     Sub()
                         ' The result text is read before Button2 hides this screen and opens the
                         ' download page in a new browser screen.
                         text = u.resultat_maj.Text
                         u.Button2.PerformClick()
                     End Sub,
                     Sub()
                         Assert.True(MyProject5.Forms.Smartnavigator.Visible)
                         MyProject5.Forms.Smartnavigator.MenuItem5.PerformClick()
                     End Sub)
                ' When the installed code differs from the site's, the result shows the site's
                ' offer page text as it is.
                Assert.Equal(Site(Updates, "synchronisation_versions2.5m/MAJ_OUI.htm"), text)
                Assert.False(u.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub Update_search_says_none_is_available_when_the_code_matches_the_page()
        Run(Sub()
                MyProject5.Forms.Update_form = Nothing
                Dim u As Update_form = MyProject5.Forms.Update_form
                u.Recherche.Interval = 50
                ' Setting the code to the text of the site's check page makes the two match, and
                ' the screen reports that no update is available.
                u.MAJ_CODE.Text = Site(Updates, "synchronisation_versions2.5m/verification_maj.htm")
                Play(AddressOf Main().MenuItem24.PerformClick,
                     AddressOf u.Button1.PerformClick,
                     Until(Function() u.resultat_maj.Visible),
                     Sub()
                         Assert.Equal("Aucune mise à jour disponible!", u.resultat_maj.Text)
                         ' With nothing to install, the search button stays disabled and the
                         ' update button stays hidden.
                         Assert.False(u.Button1.Enabled)
                         Assert.False(u.Button2.Visible)
                         u.MenuItem1.PerformClick()
                     End Sub)
            End Sub)
    End Sub

    <Fact>
    Public Sub Each_map_sets_the_map_screen_title_and_code_and_its_menu_item_is_off_once_shown()
        Run(Sub()
                Dim f As Ecran_principal = Main()
                ' The main-menu entries and the titles are in the same order. Entry i opens the
                ' map screen with code i+1, so entry 0 gives "1".
                Dim entries As MenuItem() = {f.MenuItem12, f.MenuItem18, f.MenuItem19, f.MenuItem20, f.MenuItem21, f.MenuItem22, f.MenuItem23}
                Dim titles As String() = {"Vigilance Météo France", "Avis d'évènements dangereux", "Détection des cellules orageuses",
                    "Radar d'impacts de foudre en France", "Radar animé d'impacts de foudre en Europe", "Carte satellite animée France", "Carte satellite animée Europe"}
                For i As Integer = 0 To 6
                    ' A new map screen on each pass, so all seven of its map items start enabled.
                    MyProject5.Forms.cartes = Nothing
                    Dim map As cartes = MyProject5.Forms.cartes
                    ' The map screen's own items, in the same order as the main-menu entries.
                    Dim own As MenuItem() = {map.MenuItem8, map.MenuItem9, map.MenuItem11, map.MenuItem12, map.MenuItem13, map.MenuItem14, map.MenuItem15}
                    Play(AddressOf entries(i).PerformClick,
                         Sub()
                             Assert.Equal(titles(i), map.texte_accueil.Text)
                             Assert.Equal(CStr(i + 1), map.code.Text)
                             ' Navigated is raised through the protected OnNavigated, as a
                             ' finished page load would raise it. Afterwards only the item of the
                             ' shown map is off, so 6 of the 7 items stay enabled.
                             map.WebBrowser1.GetType().GetMethod("OnNavigated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(
                                 map.WebBrowser1, New Object() {New WebBrowserNavigatedEventArgs(New Uri("http://www.meteo-editeur.example/"))})
                             Assert.False(own(i).Enabled)
                             Assert.Equal(6, own.Count(Function(m) m.Enabled))
                             ' MenuItem3 closes the map screen so that the next entry opens it
                             ' again.
                             map.MenuItem3.PerformClick()
                         End Sub)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub Map_link_prefills_the_SMS_and_the_email_opened_from_the_map_screen()
        Run(Sub()
                ' All three default screens are cleared, so the map, SMS and e-mail screens are
                ' new.
                MyProject5.Forms.cartes = Nothing
                MyProject5.Forms.envoi_sms = Nothing
                MyProject5.Forms.envoi_email = Nothing
                Dim map As cartes = MyProject5.Forms.cartes
                Dim link As String = "http://meteocentre.com/lightning/foudrefr_zeus.gif"
                Dim smsBody As String = Nothing, mailBody As String = Nothing
                ' MenuItem20 opens the fourth map. MenuItem17 and MenuItem18 then hand its image
                ' link to the SMS and e-mail screens, and each of those is closed by MenuItem6
                ' once its body is read.
                Play(AddressOf Main().MenuItem20.PerformClick,
                     AddressOf map.MenuItem17.PerformClick,
                     Sub()
                         smsBody = MyProject5.Forms.envoi_sms.TextBox_smsbody.Text
                         MyProject5.Forms.envoi_sms.MenuItem6.PerformClick()
                     End Sub,
                     AddressOf map.MenuItem18.PerformClick,
                     Sub()
                         mailBody = MyProject5.Forms.envoi_email.TextBox_emailbody.Text
                         MyProject5.Forms.envoi_email.MenuItem6.PerformClick()
                     End Sub,
                     AddressOf map.MenuItem3.PerformClick)
                ' Both bodies hold the bare link, with no text added.
                Assert.Equal(link, smsBody)
                Assert.Equal(link, mailBody)
            End Sub)
    End Sub

    <Fact>
    Public Sub About_opens_from_the_menu_and_Retour_closes_it()
        Run(Sub()
                Dim shown As Boolean
                ' Visibility is read inside the step, while the screen is up; MenuItem1 then
                ' closes it.
                Play(AddressOf Main().MenuItem10.PerformClick,
                     Sub()
                         shown = MyProject5.Forms.about.Visible
                         Assert.Equal("À propos", MyProject5.Forms.about.texte_accueil.Text)
                         MyProject5.Forms.about.MenuItem1.PerformClick()
                     End Sub)
                Assert.True(shown)
                ' After the close, the default about screen is no longer visible.
                Assert.False(MyProject5.Forms.about.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub Quitter_closes_the_main_screen()
        Run(Sub()
                Dim f As Ecran_principal = Main()
                ' Quitter closes the main screen, and Close disposes a screen shown with Show, so
                ' the next Main() builds a new one.
                f.MenuItem11.PerformClick()
                Assert.True(f.IsDisposed)
            End Sub)
    End Sub
End Class
