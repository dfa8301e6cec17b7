''' <summary>
''' Collects a departure and an arrival town, shows the Google Maps route between them in the
''' embedded browser, and can launch installed map programs instead. The soft keyboard follows the
''' two address boxes: gaining focus clears the placeholder and enables the input panel, and losing
''' focus disables it. InputPanel1_EnabledChanged then resizes Panel1 either to the visible desktop
''' or back to the height saved at load in Heightpanel. Menu items close this form and open another
''' screen, or start an external executable by trying fixed paths one after another.
''' </summary>
Public Class maps_it
    ' Code pour maps_it'
    Dim VisibleRect As Rectangle


    Private Sub maps_it_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The label keeps the panel's full height as text so the keyboard-hidden size can be
        ' restored later. This must run before any focus change enables the input panel.
        Heightpanel.Text = Panel1.Height ' Redimensionne la hauteur de la page en fonction du clavier - visible ou non - chargement
    End Sub

    Private Sub InputPanel1_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles InputPanel1.EnabledChanged
        ' When the keyboard is hidden, the saved height returns from the label through VB's
        ' implicit string-to-number conversion. When it is shown, the panel shrinks to the area
        ' the keyboard leaves: a visible rectangle 180 pixels tall gives a 180-pixel panel.
        If InputPanel1.Enabled = False Then
            Panel1.Height = Heightpanel.Text
            VisibleRect = InputPanel1.VisibleDesktop
        Else
            VisibleRect = InputPanel1.VisibleDesktop
            Panel1.Height = VisibleRect.Height
        End If
    End Sub

    Private Sub maps_it_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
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



    Private Sub Recherche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Recherche.Click
        ' The placeholder text and an empty field are rejected, each field with its own message.
        If Adresse.Text = "Nom de la ville" Or Adresse.Text = "" Then
            MsgBox("Veuillez indiquer un lieu de départ!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Absence de lieu de départ")
            Exit Sub
        End If
        If Adresse2.Text = "Nom de la ville" Or Adresse2.Text = "" Then
            MsgBox("Veuillez indiquer un lieu d'arrivée", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Absence de lieu d'arrivée")
            Exit Sub
        End If
        ' Both town names go into the query string escaped, so "&", "#" or "+" stay in the name.
        WebBrowser1.Navigate(New System.Uri("http://maps.google.fr/maps?f=d&source=s_d&saddr=" & Uri.EscapeDataString(Adresse.Text) & "&daddr=" & Uri.EscapeDataString(Adresse2.Text))) ' Redirige vers Google Maps.'
        ' The picture and label are hidden only once a query is sent. An empty or placeholder
        ' entry exits above and leaves them shown.
        PictureBox2.Visible = False
        Label1.Visible = False
    End Sub

    Private Sub Adresse_Got_focus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Adresse.GotFocus
        ' Only the placeholder is cleared, so a town already typed stays when the user returns.
        If Adresse.Text = "Nom de la ville" Then Adresse.Text = "" ' Vide le TextBox au focus'
        InputPanel1.Enabled = True

    End Sub

    ''' <summary>
    ''' One handler serves both boxes, so leaving either one hides the keyboard and, through
    ''' EnabledChanged, restores the panel height.
    ''' </summary>
    Private Sub TextBox_adresse_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Adresse.LostFocus, Adresse2.LostFocus
        InputPanel1.Enabled = False
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Me.Close()
        Ecran_principal.Show() ' Menu + Retour'
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        ' The second path is tried only if starting the first one threw. Close releases this
        ' Process object's handle and does not stop the program it launched.
        Try
            Dim p As New Process
            p.StartInfo.FileName = "\Program Files\GoogleMaps\GoogleMaps.exe"
            p.Start()
            p.Close()
        Catch ex As Exception
            Try
                Dim p As New Process
                p.StartInfo.FileName = "\Stockage interne\Program Files\GoogleMaps\GoogleMaps.exe"
                p.Start()
                p.Close()
            Catch ex2 As Exception
                MsgBox("Erreur. ZENRETIX Maps n'arrive pas à ouvrir Google Maps. Vérifiez que celui-ci est correctement installé.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Impossible de lancer Google Maps")
                Exit Sub
            End Try
        End Try
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        ' Four install locations are tried in order, each only after the previous start threw. The
        ' message appears only when all four fail.
        Try
            Dim p As New Process
            p.StartInfo.FileName = "\Intern geheugen\Navigator\TomTom Navigator.exe"
            p.Start()
            p.Close()
        Catch ex As Exception
            Try
                Dim p As New Process
                p.StartInfo.FileName = "\Stockage interne\Intern geheugen\Navigator\TomTom Navigator.exe"
                p.Start()
                p.Close()
            Catch ex2 As Exception
                Try
                    Dim p As New Process
                    p.StartInfo.FileName = "\Program Files\Navigator\TomTom Navigator.exe"
                    p.Start()
                    p.Close()
                Catch ex3 As Exception
                    Try
                        Dim p As New Process
                        p.StartInfo.FileName = "\Stockage interne\Program Files\Navigator\TomTom Navigator.exe"
                        p.Start()
                        p.Close()
                    Catch ex4 As Exception
                        MsgBox("Erreur. ZENRETIX Maps n'arrive pas à ouvrir TomTom. Vérifiez que celui-ci est correctement installé.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Impossible de lancer TomTom")
                        Exit Sub
                    End Try
                End Try
            End Try
        End Try
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        Me.Close()
        ' Show returns at once, so this screen is closed while maps is on screen.
        maps.Show()
    End Sub

    ''' <summary>
    ''' Works like the first box: only the placeholder is cleared, and enabling the panel triggers
    ''' EnabledChanged, which shrinks Panel1.
    ''' </summary>
    Private Sub Adresse2_got_focus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Adresse2.GotFocus
        If Adresse2.Text = "Nom de la ville" Then Adresse2.Text = "" ' Vide le TextBox au focus'
        InputPanel1.Enabled = True
    End Sub
End Class
