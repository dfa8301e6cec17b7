Imports System.Net
Imports System.IO

Public Class Update_form
    ''' <summary>
    ''' Browser-style header values that only GetHTMLPage sends.
    ''' </summary>
    Private Const USER_AGENT As String = "Mozilla/4.0 (compatible; MSIE 7.0; Windows NT 5.1; InfoPath.2; .NET CLR 2.0.50727; .NET CLR 3.0.04506.648; .NET CLR 3.5.21022; .NET CLR 3.0.4506.2152; .NET CLR 3.5.30729)"
    Private Const ACCEPT As String = "image/gif, image/x-xbitmap, image/jpeg, image/pjpeg, " & _
        "application/x-shockwave-flash, application/vnd.ms-excel, " & _
        "application/vnd.ms-powerpoint, application/msword, " & _
        "application/x-ms-application, application/x-ms-xbap, " & _
        "application/vnd.ms-xpsdocument, application/xaml+xml, " & _
        "application/x-silverlight, */*"

    ''' <summary>
    ''' Reads the page one line at a time and puts a carriage return before each line. The loop also
    ''' appends the final Nothing from ReadLine, so a body of "a" and "b" comes back as CR a CR b
    ''' CR. Any exception, such as a malformed URL or a network failure, gives an empty string, so
    ''' callers cannot tell a failure from an empty page.
    ''' </summary>
    Public Function GetHTMLPage(ByVal RequestUrl As String) As String
        Try
            Dim RequestedUri As Uri = New Uri(RequestUrl)
            Dim WebReq As HttpWebRequest = _
                CType(WebRequest.CreateDefault(RequestedUri), HttpWebRequest)
            WebReq.Accept = ACCEPT
            WebReq.UserAgent = USER_AGENT
            WebReq.KeepAlive = True

            Dim Html As String = ""
            Using WebResp As WebResponse = WebReq.GetResponse()
                Using Reader As StreamReader = New StreamReader(WebResp.GetResponseStream())
                    Dim Line As String
                    Do
                        Line = Reader.ReadLine()
                        Html = Html + ControlChars.Cr + Line
                        ' Lets the form keep handling messages while a long response is read on
                        ' the UI thread.
                        Application.DoEvents()
                    Loop While (Not Line Is Nothing)

                    Return Html
                End Using
            End Using
        Catch
            Return ""
        End Try
    End Function

    Private Sub Update_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Up Then

        End If

        If e.KeyCode = System.Windows.Forms.Keys.Down Then

        End If

        If e.KeyCode = System.Windows.Forms.Keys.Left Then

        End If

        If e.KeyCode = System.Windows.Forms.Keys.Right Then

        End If

        If e.KeyCode = System.Windows.Forms.Keys.Enter Then

        End If

    End Sub

    ''' <summary>
    ''' The button's caption holds the search state, and the comparison is on the exact text. Every
    ''' place that resets the caption must use the same string, or the toggle goes out of step.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If Button1.Text = "Rechercher des mises à jour..." Then
            ' Enabling the timer schedules the check for its next Tick. Cancelling before then
            ' disables the timer, and no request is sent.
            Recherche.Enabled = True
            Button1.Text = "Annuler la recherche"
        Else
            Recherche.Enabled = False
            Button1.Text = "Rechercher des mises à jour..."
        End If
    End Sub

    ''' <summary>
    ''' The timer is disabled first, so each click runs the check once. The caption returns to its
    ''' idle text whatever the outcome.
    ''' </summary>
    Private Sub Recherche_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Recherche.Tick
        Recherche.Enabled = False
        Button1.Text = "Rechercher des mises à jour..."

        Dim HttpWRequest As HttpWebRequest
        Dim HttpWResponse As HttpWebResponse = Nothing
        Dim PageStream As StreamReader = Nothing
        Try
            HttpWRequest = WebRequest.Create("http://www.meteo-updates.example/synchronisation_versions2.5m/verification_maj.htm")
            HttpWResponse = HttpWRequest.GetResponse
            PageStream = New StreamReader(HttpWResponse.GetResponseStream)
            ' The version text from the server goes into a control and is compared below.
            resultat_verification_maj.Text = PageStream.ReadToEnd
        Catch ex As Exception
            MsgBox("Problème de connexion. Réessayez ultérieurement sous couverture réseau suffisante.", MsgBoxStyle.Critical, "Erreur réseau")
            ' Leaving here skips the result labels, but the Finally block still closes whatever
            ' was opened.
            Exit Sub
        Finally
            If Not HttpWResponse Is Nothing Then
                HttpWResponse.Close()
            End If
            If Not PageStream Is Nothing Then
                PageStream.Close()
            End If
        End Try

        Label1.Visible = True
        resultat_maj.Visible = True


        ' This is a plain string comparison, so any difference in whitespace or line endings
        ' between the server text and MAJ_CODE counts as an available update.
        If resultat_verification_maj.Text = MAJ_CODE.Text Then
            resultat_maj.Text = "Aucune mise à jour disponible!"
            ' Once the software is known to be current, the search button stays disabled for the
            ' rest of this form's life.
            Button1.Enabled = False
        Else

            ' The download button is shown before the message fetch, so it stays visible even if
            ' that fetch fails.
            Button2.Visible = True

            Dim HttpWRequest_maj_activee As HttpWebRequest
            Dim HttpWResponse_maj_activee As HttpWebResponse = Nothing
            Dim PageStream_maj_activee As StreamReader = Nothing
            Try
                HttpWRequest_maj_activee = WebRequest.Create("http://www.meteo-updates.example/synchronisation_versions2.5m/MAJ_OUI.htm")
                HttpWResponse_maj_activee = HttpWRequest_maj_activee.GetResponse
                PageStream_maj_activee = New StreamReader(HttpWResponse_maj_activee.GetResponseStream)
                ' The message shown to the user comes from the server.
                resultat_maj.Text = PageStream_maj_activee.ReadToEnd
            Catch ex As Exception
                MsgBox("Problème de connexion. Réessayez ultérieurement sous couverture réseau suffisante.", MsgBoxStyle.Critical, "Erreur réseau")
            Finally
                If Not HttpWResponse_maj_activee Is Nothing Then
                    HttpWResponse_maj_activee.Close()
                End If
                If Not PageStream_maj_activee Is Nothing Then
                    PageStream_maj_activee.Close()
                End If
            End Try

        End If

    End Sub

    ''' <summary>
    ''' The download page opens in the modal Smartnavigator dialog. Only after that dialog closes
    ''' are this form's captions reset and the form closed.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Smartnavigator.WebBrowser1.Navigate(New Uri("http://www.meteo-updates.example/synchronisation_versions2.5m/telechargement_maj.html"))
        Smartnavigator.ShowDialog()
        Button1.Text = "Rechercher des mises à jour..."
        resultat_maj.Text = "Appuyez sur ""Rechercher des mises à jour..."""
        Me.Close()

    End Sub

    ''' <summary>
    ''' Resets the button and status text in the same way as the download path, then closes the
    ''' form.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Button1.Text = "Rechercher des mises à jour..."
        resultat_maj.Text = "Appuyez sur ""Rechercher des mises à jour..."""
        Me.Close()
    End Sub
End Class
