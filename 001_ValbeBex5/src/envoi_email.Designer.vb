<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class envoi_email
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer
    Private mainMenu1 As System.Windows.Forms.MainMenu

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(envoi_email))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.MenuItem8 = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Heightpanel = New System.Windows.Forms.TextBox()
        Me.ouvert_depuis = New System.Windows.Forms.TextBox()
        Me.TextBox_emailbody = New System.Windows.Forms.TextBox()
        Me.Label_body = New System.Windows.Forms.Label()
        Me.Button_contact = New System.Windows.Forms.Button()
        Me.TextBox_contact = New System.Windows.Forms.TextBox()
        Me.label_contact = New System.Windows.Forms.Label()
        Me.texte_accueil_explication = New System.Windows.Forms.Label()
        Me.texte_accueil = New System.Windows.Forms.Label()
        Me.PictureBox_contact = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.InputPanel1 = New Microsoft.WindowsCE.Forms.InputPanel(Me.components)
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem2)
        '
        'MenuItem1
        '
        Me.MenuItem1.MenuItems.Add(Me.MenuItem3)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem7)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem4)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem5)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem8)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem6)
        Me.MenuItem1.Text = "Menu"
        '
        'MenuItem3
        '
        Me.MenuItem3.Text = "Insérer un destinataire"
        '
        'MenuItem7
        '
        Me.MenuItem7.Text = "-"
        '
        'MenuItem4
        '
        Me.MenuItem4.Text = "Effacer e-mail du destinataire"
        '
        'MenuItem5
        '
        Me.MenuItem5.Text = "Effacer contenu de l'e-mail"
        '
        'MenuItem8
        '
        Me.MenuItem8.Text = "-"
        '
        'MenuItem6
        '
        Me.MenuItem6.Text = "Retour"
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = "Envoyer"
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.Heightpanel)
        Me.Panel1.Controls.Add(Me.ouvert_depuis)
        Me.Panel1.Controls.Add(Me.TextBox_emailbody)
        Me.Panel1.Controls.Add(Me.Label_body)
        Me.Panel1.Controls.Add(Me.Button_contact)
        Me.Panel1.Controls.Add(Me.TextBox_contact)
        Me.Panel1.Controls.Add(Me.label_contact)
        Me.Panel1.Controls.Add(Me.texte_accueil_explication)
        Me.Panel1.Controls.Add(Me.texte_accueil)
        Me.Panel1.Controls.Add(Me.PictureBox_contact)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 268)
        '
        'Heightpanel
        '
        Me.Heightpanel.Location = New System.Drawing.Point(189, 114)
        Me.Heightpanel.Name = "Heightpanel"
        Me.Heightpanel.Size = New System.Drawing.Size(13, 21)
        Me.Heightpanel.TabIndex = 41
        Me.Heightpanel.Visible = False
        '
        'ouvert_depuis
        '
        Me.ouvert_depuis.Location = New System.Drawing.Point(170, 114)
        Me.ouvert_depuis.Name = "ouvert_depuis"
        Me.ouvert_depuis.Size = New System.Drawing.Size(13, 21)
        Me.ouvert_depuis.TabIndex = 34
        Me.ouvert_depuis.Visible = False
        '
        'TextBox_emailbody
        '
        Me.TextBox_emailbody.Location = New System.Drawing.Point(5, 165)
        Me.TextBox_emailbody.MaxLength = 160
        Me.TextBox_emailbody.Multiline = True
        Me.TextBox_emailbody.Name = "TextBox_emailbody"
        Me.TextBox_emailbody.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox_emailbody.Size = New System.Drawing.Size(215, 93)
        Me.TextBox_emailbody.TabIndex = 32
        '
        'Label_body
        '
        Me.Label_body.Location = New System.Drawing.Point(2, 150)
        Me.Label_body.Name = "Label_body"
        Me.Label_body.Size = New System.Drawing.Size(218, 20)
        Me.Label_body.Text = "Contenu du message:"
        '
        'Button_contact
        '
        Me.Button_contact.Location = New System.Drawing.Point(72, 115)
        Me.Button_contact.Name = "Button_contact"
        Me.Button_contact.Size = New System.Drawing.Size(72, 20)
        Me.Button_contact.TabIndex = 31
        Me.Button_contact.Text = "Contacts"
        '
        'TextBox_contact
        '
        Me.TextBox_contact.Location = New System.Drawing.Point(72, 89)
        Me.TextBox_contact.Name = "TextBox_contact"
        Me.TextBox_contact.Size = New System.Drawing.Size(148, 21)
        Me.TextBox_contact.TabIndex = 30
        '
        'label_contact
        '
        Me.label_contact.Location = New System.Drawing.Point(69, 75)
        Me.label_contact.Name = "label_contact"
        Me.label_contact.Size = New System.Drawing.Size(151, 20)
        Me.label_contact.Text = "E-mail du destinataire:"
        '
        'texte_accueil_explication
        '
        Me.texte_accueil_explication.Location = New System.Drawing.Point(2, 32)
        Me.texte_accueil_explication.Name = "texte_accueil_explication"
        Me.texte_accueil_explication.Size = New System.Drawing.Size(218, 32)
        Me.texte_accueil_explication.Text = "Prevenez vos contacts de la formation d'un phénomène dangereux."
        '
        'texte_accueil
        '
        Me.texte_accueil.Font = New System.Drawing.Font("Tahoma", 20.0!, System.Drawing.FontStyle.Regular)
        Me.texte_accueil.Location = New System.Drawing.Point(0, 0)
        Me.texte_accueil.Name = "texte_accueil"
        Me.texte_accueil.Size = New System.Drawing.Size(220, 30)
        Me.texte_accueil.Text = "Alerter par email"
        '
        'PictureBox_contact
        '
        Me.PictureBox_contact.Image = CType(resources.GetObject("PictureBox_contact.Image"), System.Drawing.Image)
        Me.PictureBox_contact.Location = New System.Drawing.Point(10, 80)
        Me.PictureBox_contact.Name = "PictureBox_contact"
        Me.PictureBox_contact.Size = New System.Drawing.Size(49, 49)
        Me.PictureBox_contact.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(5, 75)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'envoi_email
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.Panel1)
        Me.Menu = Me.mainMenu1
        Me.Name = "envoi_email"
        Me.Text = "Alerter par e-mail"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Heightpanel As System.Windows.Forms.TextBox
    Friend WithEvents ouvert_depuis As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_emailbody As System.Windows.Forms.TextBox
    Friend WithEvents Label_body As System.Windows.Forms.Label
    Friend WithEvents Button_contact As System.Windows.Forms.Button
    Friend WithEvents TextBox_contact As System.Windows.Forms.TextBox
    Friend WithEvents label_contact As System.Windows.Forms.Label
    Friend WithEvents texte_accueil_explication As System.Windows.Forms.Label
    Friend WithEvents texte_accueil As System.Windows.Forms.Label
    Friend WithEvents PictureBox_contact As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents InputPanel1 As Microsoft.WindowsCE.Forms.InputPanel
End Class
