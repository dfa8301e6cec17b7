' Composes and sends an SMS alert from a Windows Mobile form. The recipient is picked through the
' contacts dialog or typed in. The body is typed, set from one of two preset phrases, or prefilled
' with a map image address when the form's ouvert_depuis marker is "cartes". Sending disables the
' inputs and sends through PocketOutlook with a fixed signature appended; success clears every
' field and closes the form, while failure re-enables the inputs and keeps the text. The soft
' keyboard is enabled only while the body box has focus, and Panel1 shrinks to the visible area
' while it is up, returning to the height saved at load.
Imports Microsoft.VisualBasic
Imports System
Imports System.Drawing
Imports System.Windows.Forms


Public Class envoi_sms
    ''' <summary>
    ''' Last visible desktop rectangle reported by the input panel, refreshed on each keyboard show
    ''' or hide; its height sizes Panel1 while the keyboard is up.
    ''' </summary>
    Dim VisibleRect As Rectangle

    Private Sub envoi_sms_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.Up Then
        End If
        If e.KeyCode = Keys.Down Then
        End If
        If e.KeyCode = Keys.Left Then
        End If
        If e.KeyCode = Keys.Right Then
        End If
        If e.KeyCode = Keys.Enter Then

        End If
    End Sub

    ''' <summary>
    ''' Cancels the alert: restores the title, re-enables inputs and menus, blanks every field
    ''' including the origin marker, resets the picture to the default avatar and closes, so the
    ''' next opening starts from an empty form.
    ''' </summary>
    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        Me.Text = "Alerter par sms"
        TextBox_contact.Enabled = True
        TextBox_smsbody.Enabled = True
        TextBox_contact.Text = ""
        TextBox_smsbody.Text = ""
        TextBox_numero.Text = ""
        ouvert_depuis.Text = ""
        PictureBox_contact.Image = My.Resources.Avatar
        Button_contact.Enabled = True
        MenuItem1.Enabled = True
        MenuItem2.Enabled = True
        Me.Close()
    End Sub

    Private Sub Button_contact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_contact.Click
        Dim myChooseContact As New Microsoft.WindowsMobile.Forms.ChooseContactDialog
        myChooseContact.ChooseContactOnly = True
        Dim myDialogResult As DialogResult
        myDialogResult = myChooseContact.ShowDialog

        ' Only OK fills the fields; cancelling keeps the previous recipient. The name is set
        ' before the number because changing TextBox_contact copies its text into TextBox_numero,
        ' so swapping these two lines would leave the first name in the number box.
        If myDialogResult = Windows.Forms.DialogResult.OK Then
            TextBox_contact.Text = myChooseContact.SelectedContact.FirstName
            TextBox_numero.Text = myChooseContact.SelectedContact.MobileTelephoneNumber
            PictureBox_contact.Image = myChooseContact.SelectedContact.Picture
            label_contact.Text = "Nom du destinataire:"
        End If
    End Sub


    ''' <summary>
    ''' Inputs and both menu items are disabled before sending, so the message cannot be edited or
    ''' sent a second time while Send runs.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Me.Text = "Patientez..."
        TextBox_contact.Enabled = False
        TextBox_smsbody.Enabled = False
        Button_contact.Enabled = False
        MenuItem1.Enabled = False
        MenuItem2.Enabled = False
        Try
            ' The sent body is the typed text, a line break, then a fixed signature line, so the
            ' message is longer than what the user typed.
            Dim myMsg As Microsoft.WindowsMobile.PocketOutlook.SmsMessage = New Microsoft.WindowsMobile.PocketOutlook.SmsMessage(TextBox_numero.Text, TextBox_smsbody.Text + ControlChars.NewLine + ">SMS envoyé par ZENRETIX Surveillance météorologique 2.5 Mobile")
            myMsg.RequestDeliveryReport = True
            myMsg.Send()

            MsgBox("Message correctement envoyé à " & TextBox_contact.Text & ".", MsgBoxStyle.Information, "Message envoyé")
            Me.Close()
            ' The fields are reset after Close so that the form shows blank inputs and the default
            ' avatar the next time it is displayed.
            Me.Text = "Alerter par sms"
            TextBox_contact.Enabled = True
            TextBox_smsbody.Enabled = True
            TextBox_contact.Text = ""
            TextBox_smsbody.Text = ""
            TextBox_numero.Text = ""
            ouvert_depuis.Text = ""
            PictureBox_contact.Image = My.Resources.Avatar
            Button_contact.Enabled = True
            MenuItem1.Enabled = True
            MenuItem2.Enabled = True
            ouvert_depuis.Text = ""

        Catch ex As Exception
            ' Every exception lands here. An empty contact name is treated as a missing recipient,
            ' and any other failure is reported as a network problem. Both paths re-enable the
            ' controls but keep the typed text so the user can retry.
            If TextBox_contact.Text = "" Then
                MsgBox("Erreur. Ajouter un destinataire au message.", MsgBoxStyle.Critical, "Préparation à l'envoi")
                Me.Text = "Alerter par sms"
                TextBox_contact.Enabled = True
                TextBox_smsbody.Enabled = True
                Button_contact.Enabled = True
                MenuItem1.Enabled = True
                MenuItem2.Enabled = True
            Else
                MsgBox("Le message n'a pas pu être envoyé à " & TextBox_contact.Text & ". Réessayez ultérieurement sous couverture réseau suffisante.", MsgBoxStyle.Critical, "Erreur réseau")
                Me.Text = "Alerter par sms"
                TextBox_contact.Enabled = True
                TextBox_smsbody.Enabled = True
                Button_contact.Enabled = True
                MenuItem1.Enabled = True
                MenuItem2.Enabled = True
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Same contact picking as Button_contact_Click, except that the recipient label text is left
    ''' unchanged.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Dim myChooseContact As New Microsoft.WindowsMobile.Forms.ChooseContactDialog
        myChooseContact.ChooseContactOnly = True
        Dim myDialogResult As DialogResult
        myDialogResult = myChooseContact.ShowDialog

        If myDialogResult = Windows.Forms.DialogResult.OK Then
            TextBox_contact.Text = myChooseContact.SelectedContact.FirstName
            TextBox_numero.Text = myChooseContact.SelectedContact.MobileTelephoneNumber
            PictureBox_contact.Image = myChooseContact.SelectedContact.Picture

        End If
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        ' Clearing the contact already blanks the number through TextChanged; the next line sets
        ' it to empty again.
        TextBox_contact.Text = ""
        TextBox_numero.Text = ""
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        TextBox_smsbody.Text = ""
    End Sub

    Private Sub envoi_sms_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Stores the panel's original height as text. The keyboard-hide handler converts it back
        ' to a number, so this must run before the body box can take focus.
        Heightpanel.Text = Panel1.Height

        ' With the origin marker "cartes", the body is prefilled with the image address that
        ' matches cartes.code, for codes "1" to "7". Any other code, or any other marker, leaves
        ' the body unchanged.
        If ouvert_depuis.Text = "cartes" Then
            If cartes.code.Text = "1" Then
                TextBox_smsbody.Text = "http://france.meteofrance.com/generated/integration/img/vigilance/fr.gif?0.48000808734902733"
            End If
            If cartes.code.Text = "2" Then
                TextBox_smsbody.Text = "http://meteoalerte.com/france/france.gif?1243239615"
            End If
            If cartes.code.Text = "3" Then
                TextBox_smsbody.Text = "http://www.meteorologic.net/map/radar/10orage_petit.gif"
            End If
            If cartes.code.Text = "4" Then
                TextBox_smsbody.Text = "http://meteocentre.com/lightning/foudrefr_zeus.gif"
            End If
            If cartes.code.Text = "5" Then
                TextBox_smsbody.Text = "http://meteocentre.com/lightning/eur_zeus_anim.gif"
            End If
            If cartes.code.Text = "6" Then
                TextBox_smsbody.Text = "http://www.sat24.com/images.php?country=fr&sat=&1206871469750"
            End If
            If cartes.code.Text = "7" Then
                TextBox_smsbody.Text = "http://www.sat24.com/images.php?country=eu&type=zoom&format=640x480001001&rnd=845969"
            End If
        End If
    End Sub

    Private Sub TextBox_contact_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_contact.TextChanged
        ' Keeps the number box equal to the contact text, so a hand-typed recipient is used as the
        ' number. The contact picker overrides this by writing the real number afterwards.
        TextBox_numero.Text = TextBox_contact.Text
    End Sub

    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        ' Replaces any typed body with a fixed distress phrase; MenuItem12 does the same with an
        ' urgent call-back phrase.
        TextBox_smsbody.Text = "Je suis en danger. J'ai besoin d'aide."
    End Sub

    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        TextBox_smsbody.Text = "Appelez moi d'urgence."
    End Sub

    Private Sub TextBox_smsbody_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_smsbody.GotFocus
        ' Enabling the input panel here, and disabling it on LostFocus, triggers the Panel1 resize
        ' in InputPanel1_EnabledChanged.
        InputPanel1.Enabled = True
        TextBox_smsbody.Show()
    End Sub

    Private Sub TextBox_smsbody_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_smsbody.LostFocus
        InputPanel1.Enabled = False
    End Sub

    Private Sub InputPanel1_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles InputPanel1.EnabledChanged
        ' When the keyboard hides, Panel1 returns to the height saved at load. When it shows,
        ' Panel1 takes the height of the area the keyboard leaves visible, so the panel fits above
        ' the keyboard.
        If InputPanel1.Enabled = False Then
            'Met la taille du formulaire à sa taille d'origine lorsque le clavier logiciel disparait
            Panel1.Height = Heightpanel.Text
            VisibleRect = InputPanel1.VisibleDesktop
        Else
            VisibleRect = InputPanel1.VisibleDesktop
            Panel1.Height = VisibleRect.Height
        End If
    End Sub
End Class
