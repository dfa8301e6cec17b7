' Composes and sends an alert e-mail from the device. On load the body may be prefilled with a map
' image address chosen by the maps screen. The recipient comes from the contacts dialog, and the
' send handler builds the message and sends it through the device mail session. Panel1 is resized
' as the soft keyboard opens and closes, using the height saved as text in Heightpanel at load.
' The cancel path and a successful send both clear the fields and the ouvert_depuis marker.
Imports Microsoft.WindowsMobile.Forms
Imports Microsoft.WindowsMobile.PocketOutlook
Imports Microsoft.WindowsCE.Forms


Public Class envoi_email

    ''' <summary>
    ''' Visible desktop area last reported by InputPanel1; it is refreshed on each keyboard state
    ''' change and sizes Panel1 while the keyboard is open.
    ''' </summary>
    Private VisibleRect As Rectangle

    Private Sub envoi_email_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Saves the panel's designed height so InputPanel1_EnabledChanged can restore it after the
        ' keyboard closes.
        Heightpanel.Text = Panel1.Height
        ' Prefill happens only when opened from the maps screen; cartes.code.Text picks one of
        ' seven image addresses, and any value other than "1" to "7" leaves the body untouched.
        If ouvert_depuis.Text = "cartes" Then
            If cartes.code.Text = "1" Then
                TextBox_emailbody.Text = "http://france.meteofrance.com/generated/integration/img/vigilance/fr.gif?0.48000808734902733"
            End If
            If cartes.code.Text = "2" Then
                TextBox_emailbody.Text = "http://meteoalerte.com/france/france.gif?1243239615"
            End If
            If cartes.code.Text = "3" Then
                TextBox_emailbody.Text = "http://www.meteorologic.net/map/radar/10orage_petit.gif"
            End If
            If cartes.code.Text = "4" Then
                TextBox_emailbody.Text = "http://meteocentre.com/lightning/foudrefr_zeus.gif"
            End If
            If cartes.code.Text = "5" Then
                TextBox_emailbody.Text = "http://meteocentre.com/lightning/eur_zeus_anim.gif"
            End If
            If cartes.code.Text = "6" Then
                TextBox_emailbody.Text = "http://www.sat24.com/images.php?country=fr&sat=&1206871469750"
            End If
            If cartes.code.Text = "7" Then
                TextBox_emailbody.Text = "http://www.sat24.com/images.php?country=eu&type=zoom&format=640x480001001&rnd=845969"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Cancel clears the marker, body and address, puts back the default avatar, then returns to
    ''' Ecran_principal.
    ''' </summary>
    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        ouvert_depuis.Text = ""
        TextBox_emailbody.Text = ""
        TextBox_contact.Text = ""
        PictureBox_contact.Image = My.Resources.Avatar
        Me.Close()
        Ecran_principal.Show()
    End Sub


    ''' <summary>
    ''' Picks a whole contact rather than a single property. On OK, the contact's first e-mail
    ''' address and picture fill the form; on cancel nothing changes. MenuItem3 does the same from
    ''' the menu.
    ''' </summary>
    Private Sub Button_contact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_contact.Click
        Dim myContactDialog As ChooseContactDialog
        Dim result As DialogResult
        myContactDialog = New ChooseContactDialog()
        myContactDialog.ChooseContactOnly = True
        result = myContactDialog.ShowDialog()
        If result = DialogResult.OK Then
            TextBox_contact.Text = myContactDialog.SelectedContact.Email1Address
            PictureBox_contact.Image = myContactDialog.SelectedContact.Picture
        End If
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' Inputs and menus are locked while sending so the message cannot be edited or sent twice;
        ' both the success path and the catch unlock them.
        Me.Text = "Patientez..."
        TextBox_contact.Enabled = False
        TextBox_emailbody.Enabled = False
        Button_contact.Enabled = False
        MenuItem1.Enabled = False
        MenuItem2.Enabled = False
        Try
            Dim email As New Microsoft.WindowsMobile.PocketOutlook.EmailMessage()
            ' The recipient has an empty display name and takes the address exactly as typed or
            ' picked.
            Dim reci As New Microsoft.WindowsMobile.PocketOutlook.Recipient("", TextBox_contact.Text)
            email.To.Add(reci)
            email.Subject = "Alerter par e-mail"
            email.BodyText = TextBox_emailbody.Text
            ' The message and the session are released once sent, or when Send fails.
            Using email
                Using myAccount As New Microsoft.WindowsMobile.PocketOutlook.OutlookSession()
                    ' Sends through the first e-mail account of the session.
                    email.Send(myAccount.EmailAccounts(0))
                End Using
            End Using
            MsgBox("E-mail correctement envoyé à " & TextBox_contact.Text & ".", MsgBoxStyle.Information, "E-mail")
            Me.Close()
            ' After a successful send, the form is reset to the same blank state the cancel menu
            ' leaves.
            ouvert_depuis.Text = ""
            TextBox_emailbody.Text = ""
            TextBox_contact.Text = ""
            PictureBox_contact.Image = My.Resources.Avatar
            Me.Text = "Alerter par e-mail"
            TextBox_contact.Enabled = True
            TextBox_emailbody.Enabled = True
            Button_contact.Enabled = True
            MenuItem1.Enabled = True
            MenuItem2.Enabled = True

        Catch ex As Exception
            ' The message depends on the address box, not on the exception. Any failure with an
            ' empty address is reported as a missing recipient, and any other as a network
            ' problem. Both branches restore the title and unlock the controls.
            If TextBox_contact.Text = "" Then
                MsgBox("Erreur. Ajouter un destinataire au message.", MsgBoxStyle.Critical, "Préparation à l'envoi")
                Me.Text = "Alerter par e-mail"
                TextBox_contact.Enabled = True
                TextBox_emailbody.Enabled = True
                Button_contact.Enabled = True
                MenuItem1.Enabled = True
                MenuItem2.Enabled = True
            Else
                MsgBox("Le message n'a pas pu être envoyé à " & TextBox_contact.Text & ". Réessayez ultérieurement sous couverture réseau suffisante.", MsgBoxStyle.Critical, "Erreur réseau")
                Me.Text = "Alerter par e-mail"
                TextBox_contact.Enabled = True
                TextBox_emailbody.Enabled = True
                Button_contact.Enabled = True
                MenuItem1.Enabled = True
                MenuItem2.Enabled = True
            End If
        End Try
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Dim myContactDialog As ChooseContactDialog
        Dim result As DialogResult
        myContactDialog = New ChooseContactDialog()
        myContactDialog.ChooseContactOnly = True
        result = myContactDialog.ShowDialog()
        If result = DialogResult.OK Then
            TextBox_contact.Text = myContactDialog.SelectedContact.Email1Address
            PictureBox_contact.Image = myContactDialog.SelectedContact.Picture
        End If
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        ' Clears only the address; the contact picture stays.
        TextBox_contact.Text = ""
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        TextBox_emailbody.Text = ""
    End Sub

    Private Sub InputPanel1_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles InputPanel1.EnabledChanged
        ' When the keyboard is hidden, Panel1 goes back to the height saved at load. When it is
        ' shown, Panel1 shrinks to the visible desktop height so its content stays above the
        ' keyboard.
        If Not InputPanel1.Enabled Then
            Panel1.Height = CInt(Heightpanel.Text)
            VisibleRect = InputPanel1.VisibleDesktop
        Else
            VisibleRect = InputPanel1.VisibleDesktop
            Panel1.Height = VisibleRect.Height
        End If
    End Sub
    Private Sub TextBox_emailbody_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_emailbody.GotFocus
        ' Opening the keyboard raises InputPanel1.EnabledChanged, which shrinks Panel1; losing
        ' focus closes it again and restores the height.
        InputPanel1.Enabled = True
        TextBox_emailbody.Show()
    End Sub

    Private Sub TextBox_emailbody_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_emailbody.LostFocus
        InputPanel1.Enabled = False
    End Sub
End Class
