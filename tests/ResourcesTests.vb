''' <summary>Every screen of both parts is made from its resources.</summary>
Public Class ResourcesTests

    <Fact>
    Public Sub Every_form_of_both_parts_is_made_and_the_SMS_screen_gets_its_layout()
        ' Run builds every default form on the shared forms thread, which then owns them for the
        ' later tests.
        Run(Sub()
                ' Reading each default instance builds that form, running its designer code and
                ' loading its resources; the list holds thirteen screens from the two programs.
                Dim made As Form() = {MyProject5.Forms.Ecran_principal, MyProject5.Forms.envoi_sms, MyProject5.Forms.envoi_email, MyProject5.Forms.alerte_zenretix, MyProject5.Forms.cartes,
                    MyProject5.Forms.calculator, MyProject5.Forms.Update_form, MyProject5.Forms.Smartnavigator, MyProject5.Forms.about,
                    MyProject6.Forms.Ecran_principal, MyProject6.Forms.maps, MyProject6.Forms.maps_it, MyProject6.Forms.calculator}
                Assert.DoesNotContain(Nothing, made)
                Dim sms As ValbeBex._5.envoi_sms = MyProject5.Forms.envoi_sms
                Assert.Equal("Alerter par sms", sms.Text)
                Assert.Equal("Numéro du destinataire:", sms.label_contact.Text)
                Assert.Equal("Appelez moi d'urgence.", sms.MenuItem12.Text)
                ' Multiline and MaxLength differ from the TextBox defaults of false and 32767, so
                ' these checks show that the saved layout was applied.
                Assert.Equal(New Point(5, 165), sms.TextBox_smsbody.Location)
                Assert.True(sms.TextBox_smsbody.Multiline)
                Assert.Equal(160, sms.TextBox_smsbody.MaxLength)
                ' A null Image here would mean the bitmap resource did not load.
                Assert.NotNull(sms.PictureBox_contact.Image)
                Assert.NotNull(MyProject6.Forms.calculator.Touch_button1.Image)
            End Sub)
    End Sub
End Class
