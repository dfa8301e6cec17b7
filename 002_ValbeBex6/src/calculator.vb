' A stopwatch form: starting records a tick-count origin, the chrono timer turns the time since
' then into hundredths of a second and shows seconds and hundredths, and stopping divides the
' shown seconds by 3 into distance. Button1 and Touch_button1 run the same cycle on the shared
' temp and depart, so either can stop what the other started, and MenuItem2 resets both.
Imports Microsoft.WindowsMobile.Forms

Public Class calculator

    ''' <summary>
    ''' temp holds elapsed hundredths of a second; depart is the tick count, in milliseconds, that
    ''' counting is measured from.
    ''' </summary>
    Dim temp As Double, jour As String, depart As Double

    Dim heure, minute, seconde, milliseconde As String

    Private Declare Function GetTickCount Lib "coredll.dll" () As Int32

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Button1.Text = "Démarrer chronomètrage" Then
            ' Moving the origin back by the time already counted resumes instead of restarting;
            ' with temp 250, depart is set 2500 ms earlier.
            depart = Environment.TickCount - temp * 10
            chrono.Enabled = True
            Button1.Text = "Arrêter et calculer..."
        Else
            chrono.Enabled = False
            distance.Visible = True
            ' Only the whole-seconds text is used, so "09" gives 3.
            distance.Text = durée_secondes.Text / 3
            Button1.Text = "Démarrer chronomètrage"
        End If

    End Sub


    Private Sub chrono_timer(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chrono.Tick
        ' temp counts the hundredths of a second since the start, read from the tick count, so a
        ' late or skipped tick loses no time; e.g. 1234 gives seconde 12 and milliseconde 34.
        temp = (Environment.TickCount - depart) \ 10
        heure = Fix((temp - jour * 8640000) / 360000)
        ' With temp 7512, minute is 1, seconde 15 and milliseconde 12.
        minute = Fix((temp - jour * 8640000 - heure * 360000) / 6000)
        seconde = Fix((temp - jour * 8640000 - heure * 360000 - minute * 6000) / 100)
        milliseconde = Fix(temp - jour * 8640000 - heure * 360000 - minute * 6000 - seconde * 100)
        If minute < 10 Then minute = "0" + minute
        If seconde < 10 Then seconde = "0" + seconde
        If milliseconde < 10 Then milliseconde = "0" + milliseconde
        ' Minutes and hours are computed but not displayed.
        durée_secondes.Text = seconde
        durée_milisecondes.Text = "'" + milliseconde

    End Sub


    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Me.Close()
        Ecran_principal.Show()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        temp = 0
        ' Resetting the origin restarts a running count from zero without stopping the timer.
        depart = Environment.TickCount
        durée_secondes.Text = "00"
        durée_milisecondes.Text = "'00"
        distance.Text = "00"
        distance.Visible = False
        Label1.Visible = False
        texte_resultat.Visible = False
    End Sub

    Private Sub Touch_button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Touch_button1.Click

        ' Start's text stores the state: "0" stopped, "1" running.
        If Start.Text = "0" Then
            depart = Environment.TickCount - temp * 10
            chrono.Enabled = True
            Touch_button1.Image = My.Resources._stop
            Start.Text = "1"
        Else
            chrono.Enabled = False
            distance.Visible = True
            Label1.Visible = True
            texte_resultat.Visible = True
            distance.Text = durée_secondes.Text / 3
            Start.Text = "0"
            Touch_button1.Image = My.Resources.start

        End If
    End Sub

End Class
