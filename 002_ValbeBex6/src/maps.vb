Imports Microsoft.WindowsCE.Forms
Public Class maps
    Dim VisibleRect As Rectangle
    ''' <summary>
    ''' The full panel height, 268 at design size, is kept as text in the hidden Heightpanel box. It
    ''' is read before the keyboard can shrink the panel.
    ''' </summary>
    Private Sub maps_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' On charge la valeur de la hauteur d'écran complêt du Panel dans la TextBox Heightpanel
        Heightpanel.Text = Panel1.Height
    End Sub

    ' On redimensionne l'affichage de la fenêtre au passage du clavier virtuel
    ' Autrement dit, on met la bonne taille à l'élément Panel1 contenant tout le reste des éléments
    Private Sub InputPanel1_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles InputPanel1.EnabledChanged

        If InputPanel1.Enabled = False Then
            ' The panel gets back the full height saved at load, so the keyboard must be hidden
            ' before this runs. CInt throws if the hidden box ever holds text that is not a
            ' number.
            Panel1.Height = CInt(Heightpanel.Text)
            VisibleRect = InputPanel1.VisibleDesktop
        Else
            VisibleRect = InputPanel1.VisibleDesktop

            ' The panel shrinks to the area the keyboard leaves free. Its AutoScroll then lets the
            ' user reach controls now under the keyboard, such as the map below the address box.
            Panel1.Height = VisibleRect.Height
        End If

    End Sub

    ' On définit ici l'utilisation du clavier physique par rapport à un clavier de téléphone Nokia
    Private Sub maps_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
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
        ' The placeholder text and an empty box are refused here; any other text goes on to the
        ' search.
        If (Adresse.Text = "Nom de la ville la plus proche") Or (Adresse.Text = "") Then
            MsgBox("Veuillez indiquer un lieu d'arrivée", MsgBoxStyle.Critical, "Absence de lieu d'arrivée")
        Else
            WebBrowser1.Navigate(New System.Uri("http://maps.google.fr/maps?f=q&source=s_q&hl=fr&geocode=&q=" + Uri.EscapeDataString(Adresse.Text)))

            ' On cache du coup les deux images créées à la base, étant donné qu'une recherche a déjà été lancée
            PictureBox2.Visible = False
            ' The hint picture and label stay hidden for the rest of this form's life once a
            ' search has started.
            Label1.Visible = False
        End If
    End Sub

    ' Permet d'enlever le texte contenu dans la case "Adresse" lorsque celle-ci a le focus, voir coupe d'écran
    Private Sub Adresse_Got_focus(ByVal sender As Object, ByVal e As EventArgs) Handles Adresse.GotFocus
        ' Only the placeholder is cleared, so text typed earlier stays when the user comes back.
        If Adresse.Text = "Nom de la ville la plus proche" Then Adresse.Text = ""


        ' Turning the keyboard on raises EnabledChanged, which resizes the panel.
        InputPanel1.Enabled = True
    End Sub

    ' Cache le clavier virtuel lorsqu'on clique en dehors du cadre de la case "Adresse"
    Private Sub TextBox_adresse_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles Adresse.LostFocus
        InputPanel1.Enabled = False

    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' On cache la fenêtre actuelle 
        Me.Close()

        ' On affiche l'écran principal
        Ecran_principal.Show()
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        ' Lance l'application Google Maps
        ' On encapsule tout dans des try ... catch. Méthode un peu fourbe, c'est sûr, mais vu que le PPC ne renvoie pas le même nom pour chaque disque dur...
        ' Il aurait super pénible de traiter les disques durs internes et externes. Du coup, s'il trouve un exécutable (System.Diagnostics.Process), on va dire
        ' qu'il trouvera aussi un TomTom, un Google Maps, etc...
        Try
            Dim myNewProcess As New System.Diagnostics.Process()
            myNewProcess.StartInfo.FileName = "\Program Files\GoogleMaps\GoogleMaps.exe"
            myNewProcess.Start()
            ' Close frees this Process object. It does not stop the application that was launched.
            myNewProcess.Close()
        Catch ex As Exception

            ' If the first path fails, the same path is tried again under the internal storage
            ' folder.
            Try
                Dim myNewProcess As New System.Diagnostics.Process()
                myNewProcess.StartInfo.FileName = "\Stockage interne\Program Files\GoogleMaps\GoogleMaps.exe"
                myNewProcess.Start()
                myNewProcess.Close()

            Catch ex_3 As Exception

                MsgBox("Erreur. ZENRETIX Maps n'arrive pas à ouvrir Google Maps. Vérifiez que celui-ci est correctement installé.", MsgBoxStyle.Critical, "Impossible de lancer Google Maps")

            End Try


        End Try
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        ' Lance l'application TomTom (jusqu'à preuve du contraire, c'est du hollandais, d'ou le nom de disque "Intern geheugen")
        Try
            ' The four paths are tried in order, and the first one that starts wins. Start throws
            ' when a file is missing, which moves on to the next path. The message appears only
            ' when all four fail.
            Dim myNewProcess As New System.Diagnostics.Process()
            myNewProcess.StartInfo.FileName = "\Intern geheugen\Navigator\TomTom Navigator.exe"
            myNewProcess.Start()
            myNewProcess.Close()
        Catch ex As Exception
            Try
                Dim myNewProcess As New System.Diagnostics.Process()
                myNewProcess.StartInfo.FileName = "\Stockage interne\Intern geheugen\Navigator\TomTom Navigator.exe"
                myNewProcess.Start()
                myNewProcess.Close()
            Catch ex_2 As Exception
                Try
                    Dim myNewProcess As New System.Diagnostics.Process()
                    myNewProcess.StartInfo.FileName = "\Program Files\Navigator\TomTom Navigator.exe"
                    myNewProcess.Start()
                    myNewProcess.Close()
                Catch ex_3 As Exception
                    Try
                        Dim myNewProcess As New System.Diagnostics.Process()
                        myNewProcess.StartInfo.FileName = "\Stockage interne\Program Files\Navigator\TomTom Navigator.exe"
                        myNewProcess.Start()
                        myNewProcess.Close()
                    Catch ex_4 As Exception

                        MsgBox("Erreur. ZENRETIX Maps n'arrive pas à ouvrir TomTom. Vérifiez que celui-ci est correctement installé.", MsgBoxStyle.Critical, "Impossible de lancer TomTom")

                    End Try

                End Try

            End Try

        End Try
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        ' On cache la fenêtre actuelle 
        Me.Close()

        ' On affiche l'écran de recherche d'itinéraire
        maps_it.Show()
    End Sub


End Class
