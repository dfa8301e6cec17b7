' A stopwatch form: the first button press starts the timer from any time already counted, each
' tick refreshes the seconds and hundredths labels, and the next press stops it and shows the
' seconds divided by three. One menu item resets the count and another returns to the main screen.
Imports System.Windows.Forms
Public Class calculator
    Private temp As Double
    Private depart As Double
    Private jour As String
    Private heure As String
    Private minute As String
    Private seconde As String
    Private milliseconde As String
    Private Declare Function GetTickCount Lib "coredll.dll" () As Integer
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Button1.Text = "Démarrer chronomètrage" Then
            ' temp is in hundredths, so times 10 gives milliseconds; moving depart back by that
            ' much resumes rather than restarts, e.g. temp 150 puts depart 1500 ms before now.
            depart = Environment.TickCount - temp * 10
            chrono.Enabled = True
            Button1.Text = "Arrêter et calculer..."
        Else
            chrono.Enabled = False
            distance.Visible = True
            ' The seconds label text is converted to a number and divided by 3, so "09" gives 3.
            distance.Text = durée_secondes.Text / 3
            Button1.Text = "Démarrer chronomètrage"
        End If
    End Sub

    ''' <summary>
    ''' temp counts the hundredths of a second since the start, read from the tick count, so a late
    ''' or skipped tick loses no time. Example: temp 6150 gives minute 01, seconde 01, milliseconde 50.
    ''' </summary>
    Private Sub chrono_timer(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chrono.Tick
        temp = (Environment.TickCount - depart) \ 10
        heure = Fix((temp - jour * 8640000) / 360000)
        minute = Fix((temp - jour * 8640000 - heure * 360000) / 6000)
        seconde = Fix((temp - jour * 8640000 - heure * 360000 - minute * 6000) / 100)
        milliseconde = Fix(temp - jour * 8640000 - heure * 360000 - minute * 6000 - seconde * 100)
        ' Pads to two digits so the labels keep a fixed width, e.g. 5 becomes 05.
        If minute < 10 Then
            minute = "0" & minute
        End If
        If seconde < 10 Then
            seconde = "0" & seconde
        End If
        If milliseconde < 10 Then
            milliseconde = "0" & milliseconde
        End If
        durée_secondes.Text = seconde
        durée_milisecondes.Text = "'" & milliseconde
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Me.Close()
        Ecran_principal.Show()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        temp = 0
        ' Resetting depart as well as temp lets a running timer count again from zero on its next
        ' tick.
        depart = Environment.TickCount
        durée_secondes.Text = "00"
        durée_milisecondes.Text = "'00"
        distance.Text = "00"
    End Sub

End Class
