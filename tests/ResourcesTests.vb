''' <summary>Every screen of both parts is made from its resources.</summary>
Public Class ResourcesTests

    <Fact>
    Public Sub Every_form_of_both_parts_is_made_and_the_SMS_screen_gets_its_layout()
        Run(Sub()
                Dim made As Form() = {P5.Forms.Ecran_principal, P5.Forms.envoi_sms, P5.Forms.envoi_email, P5.Forms.alerte_zenretix, P5.Forms.cartes,
                    P5.Forms.calculator, P5.Forms.Update_form, P5.Forms.Smartnavigator, P5.Forms.about,
                    P6.Forms.Ecran_principal, P6.Forms.maps, P6.Forms.maps_it, P6.Forms.calculator}
                Assert.DoesNotContain(Nothing, made)
                Dim sms As ValbeBex._5.envoi_sms = P5.Forms.envoi_sms
                Assert.Equal("Alerter par sms", sms.Text)
                Assert.Equal("Numéro du destinataire:", sms.label_contact.Text)
                Assert.Equal("Appelez moi d'urgence.", sms.MenuItem12.Text)
                Assert.Equal(New Point(5, 165), sms.TextBox_smsbody.Location)
                Assert.True(sms.TextBox_smsbody.Multiline)
                Assert.Equal(160, sms.TextBox_smsbody.MaxLength)
                Assert.NotNull(sms.PictureBox_contact.Image)
                Assert.NotNull(P6.Forms.calculator.Touch_button1.Image)
            End Sub)
    End Sub
End Class
