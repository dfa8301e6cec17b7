Imports ValbeBex._6

''' <summary>002_ValbeBex6: road maps, route search and the chronometer.</summary>
Public Class ValbeBex6Tests

    ''' <summary>
    ''' Returns the default main screen and calls Show only when it is hidden, so tests can reach
    ''' its menu without showing an already visible form twice.
    ''' </summary>
    Private Shared Function Main() As Ecran_principal
        Dim f As Ecran_principal = MyProject6.Forms.Ecran_principal
        If Not f.Visible Then f.Show()
        Return f
    End Function

    <Fact>
    Public Sub Main_screen_menu_opens_the_road_maps_and_the_chronometer()
        Run(Sub()
                ' Clearing both default instances means the next access to each builds a new form,
                ' so no state is left over from an earlier test.
                MyProject6.Forms.maps = Nothing
                MyProject6.Forms.calculator = Nothing
                ' MenuItem2 on the main screen opens the road maps, and MenuItem3 opens the
                ' chronometer; the asserts check that each one ends up visible.
                Main().MenuItem2.PerformClick()
                Assert.True(MyProject6.Forms.maps.Visible)
                MyProject6.Forms.maps.MenuItem2.PerformClick()
                Main().MenuItem3.PerformClick()
                Assert.True(MyProject6.Forms.calculator.Visible)
                ' Leaving the chronometer through MenuItem1 must leave the main screen on display.
                MyProject6.Forms.calculator.MenuItem1.PerformClick()
                Assert.True(Main().Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub Maps_and_route_screens_switch_both_ways_again_and_again()
        Run(Sub()
                MyProject6.Forms.maps = Nothing
                MyProject6.Forms.maps_it = Nothing
                Dim onScreen As New List(Of String)
                ' Records which screens are visible after each step: "maps " keeps its trailing
                ' space, so both visible gives "maps maps_it" and neither gives an empty string.
                Dim note As Action = Sub() onScreen.Add(If(MyProject6.Forms.maps.Visible, "maps ", "") & If(MyProject6.Forms.maps_it.Visible, "maps_it", ""))
                Play(AddressOf Main().MenuItem2.PerformClick,
                     Sub() MyProject6.Forms.maps.MenuItem5.PerformClick(), note,
                     Sub() MyProject6.Forms.maps_it.MenuItem5.PerformClick(), note,
                     Sub() MyProject6.Forms.maps.MenuItem5.PerformClick(), note,
                     Sub() MyProject6.Forms.maps_it.MenuItem2.PerformClick(), note)
                ' Each MenuItem5 hides one screen and shows the other, so visibility alternates,
                ' and exactly one is shown each time; MenuItem2 on maps_it then leaves neither
                ' visible.
                Assert.Equal(New String() {"maps_it", "maps ", "maps_it", ""}, onScreen.ToArray())
            End Sub)
    End Sub

    <Fact>
    Public Sub Maps_searches_a_town_and_refuses_the_placeholder()
        Run(Sub()
                MyProject6.Forms.maps = Nothing
                Dim m As maps = MyProject6.Forms.maps
                ' The first search runs with the address still at its placeholder, so it is
                ' refused with one message and Label1 stays shown; the second search, with "Lyon",
                ' hides PictureBox2 and Label1 and adds no message.
                Play(AddressOf m.Show,
                     Sub() Tap(m.Recherche),
                     Sub()
                         Assert.True(m.Label1.Visible)
                         m.Adresse.Text = "Lyon"
                         Tap(m.Recherche)
                         Assert.False(m.PictureBox2.Visible)
                         Assert.False(m.Label1.Visible)
                         m.MenuItem2.PerformClick()
                     End Sub)
                ' Messages keeps every text shown, in order, so the count proves only the
                ' placeholder search was refused.
                Assert.Equal(New String() {"Veuillez indiquer un lieu d'arrivée"}, Messages.ToArray())
            End Sub)
    End Sub

    ' The keyboard leaves 188 of the phone's 268-pixel desktop, whatever the X screen.
    <Fact>
    Public Sub Address_boxes_empty_on_focus_and_the_keyboard_resizes_the_panel()
        Run(Sub()
                MyProject6.Forms.maps = Nothing
                Dim m As maps = MyProject6.Forms.maps
                m.Show()
                m.Adresse.Focus()
                ' Focus wipes the placeholder text instead of keeping it.
                Assert.Equal("", m.Adresse.Text)
                Assert.True(m.InputPanel1.Enabled)
                Assert.Equal(188, m.Panel1.Height)
                m.InputPanel1.Enabled = False
                ' Disabling the keyboard gives the panel back the full desktop height.
                Assert.Equal(268, m.Panel1.Height)
                m.MenuItem2.PerformClick()
                ' maps_it: focus Départ, type a town, search with Arrivée left as the placeholder.
                MyProject6.Forms.maps_it = Nothing
                Dim r As maps_it = MyProject6.Forms.maps_it
                Dim up As Integer
                Play(AddressOf r.Show,
                     AddressOf r.Adresse.Focus,
                     Sub()
                         ' The height is taken while the keyboard raised by the Départ focus is
                         ' still up; it is checked after the steps finish.
                         up = r.Panel1.Height
                         r.Adresse.Text = "Lyon"
                         Tap(r.Recherche)
                     End Sub,
                     Sub()
                         ' After the search the panel is back to the full 268 pixels and still
                         ' shown.
                         Assert.Equal(268, r.Panel1.Height)
                         Assert.True(r.Panel1.Visible)
                         r.MenuItem2.PerformClick()
                     End Sub)
                Assert.Equal(188, up)
                ' Départ holds "Lyon", so only the arrival message appears.
                Assert.Equal(New String() {"Veuillez indiquer un lieu d'arrivée"}, Messages.ToArray())
            End Sub)
    End Sub

    <Fact>
    Public Sub Route_search_refuses_each_placeholder_with_its_own_message()
        Run(Sub()
                MyProject6.Forms.maps_it = Nothing
                Dim r As maps_it = MyProject6.Forms.maps_it
                Play(AddressOf r.Show,
                     Sub() Tap(r.Recherche),
                     Sub()
                         r.Adresse.Text = "Lyon"
                         Tap(r.Recherche)
                     End Sub,
                     Sub()
                         ' A refused search leaves PictureBox2 shown; it is hidden only once both
                         ' towns are filled in.
                         Assert.True(r.PictureBox2.Visible)
                         r.Adresse2.Text = "Grenoble"
                         Tap(r.Recherche)
                         Assert.False(r.PictureBox2.Visible)
                         Assert.False(r.Label1.Visible)
                         r.MenuItem2.PerformClick()
                     End Sub)
                ' With both boxes at their placeholders the departure check wins; once Départ is
                ' filled, the arrival check gives its own message.
                Assert.Equal(New String() {"Veuillez indiquer un lieu de départ!", "Veuillez indiquer un lieu d'arrivée"}, Messages.ToArray())
            End Sub)
    End Sub

    <Fact>
    Public Sub Chronometer_picture_button_starts_and_stops_and_reset_hides_the_result()
        Run(Sub()
                MyProject6.Forms.calculator = Nothing
                Dim c As calculator = MyProject6.Forms.calculator
                ' The picture button starts the chronometer, and the next step runs only once the
                ' seconds display reads "03".
                Play(Sub() Main().MenuItem3.PerformClick(),
                     Sub() Tap(c.Touch_button1),
                     Until(Function() c.durée_secondes.Text = "03"),
                     Sub()
                         Tap(c.Touch_button1)
                         ' A second tap stops it: Start reads "0", distance reads "1", and the
                         ' three result labels are shown.
                         Assert.Equal("0", c.Start.Text)
                         Assert.Equal("1", c.distance.Text)
                         Assert.True(c.distance.Visible AndAlso c.texte_resultat.Visible AndAlso c.Label1.Visible)
                         ' MenuItem2 resets the chronometer, which hides all three result labels.
                         c.MenuItem2.PerformClick()
                         Assert.False(c.distance.Visible OrElse c.texte_resultat.Visible OrElse c.Label1.Visible)
                         c.MenuItem1.PerformClick()
                     End Sub)
            End Sub)
    End Sub

    <Fact>
    Public Sub Maps_menu_starts_Google_Maps_and_TomTom_from_their_phone_paths()
        ' The program log sits in the same folder as the outbox path that NewOutbox returns.
        Dim log As String = Path.Combine(Path.GetDirectoryName(NewOutbox()), "phone-programs.log")
        Run(Sub()
                MyProject6.Forms.maps = Nothing
                Dim m As maps = MyProject6.Forms.maps
                Play(AddressOf m.Show, AddressOf m.MenuItem3.PerformClick, AddressOf m.MenuItem4.PerformClick, AddressOf m.MenuItem2.PerformClick)
                Assert.Empty(Messages)
            End Sub)
        ' MenuItem3 starts GoogleMaps.exe, then MenuItem4 starts TomTom Navigator.exe, in that
        ' order, and neither shows a message.
        Assert.Equal(New String() {"GoogleMaps.exe started", "TomTom Navigator.exe started"}, LogLines(log, 2))
    End Sub
End Class
