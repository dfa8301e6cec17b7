<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ecran_principal
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Private mainMenu1 As System.Windows.Forms.MainMenu

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Ecran_principal))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.MenuItem24 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.MenuItem18 = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem19 = New System.Windows.Forms.MenuItem
        Me.MenuItem20 = New System.Windows.Forms.MenuItem
        Me.MenuItem21 = New System.Windows.Forms.MenuItem
        Me.MenuItem22 = New System.Windows.Forms.MenuItem
        Me.MenuItem23 = New System.Windows.Forms.MenuItem
        Me.texte_accueil = New System.Windows.Forms.Label
        Me.texte_accueil_explication = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Actualites = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.liens = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Alerte = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.avis_alerte = New System.Windows.Forms.TextBox
        Me.MenuItem25 = New System.Windows.Forms.MenuItem
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem2)
        '
        'MenuItem1
        '
        Me.MenuItem1.MenuItems.Add(Me.MenuItem13)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem3)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem6)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem7)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem8)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem25)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem24)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem9)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem10)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem11)
        Me.MenuItem1.Text = "Menu"
        '
        'MenuItem13
        '
        Me.MenuItem13.MenuItems.Add(Me.MenuItem14)
        Me.MenuItem13.MenuItems.Add(Me.MenuItem15)
        Me.MenuItem13.MenuItems.Add(Me.MenuItem16)
        Me.MenuItem13.Text = "Alerter..."
        '
        'MenuItem14
        '
        Me.MenuItem14.Text = "Par téléphone..."
        '
        'MenuItem15
        '
        Me.MenuItem15.Text = "Par SMS..."
        '
        'MenuItem16
        '
        Me.MenuItem16.Text = "Par e-mail..."
        '
        'MenuItem3
        '
        Me.MenuItem3.Text = "Alerter Nuage Logiciels"
        '
        'MenuItem6
        '
        Me.MenuItem6.Text = "-"
        '
        'MenuItem7
        '
        Me.MenuItem7.Text = "Editer un rapport"
        '
        'MenuItem8
        '
        Me.MenuItem8.Text = "Calculer distance orage"
        '
        'MenuItem9
        '
        Me.MenuItem9.Text = "-"
        '
        'MenuItem24
        '
        Me.MenuItem24.Text = "Rechercher des mises à jour"
        '
        'MenuItem10
        '
        Me.MenuItem10.Text = "À propos..."
        '
        'MenuItem11
        '
        Me.MenuItem11.Text = "Quitter"
        '
        'MenuItem2
        '
        Me.MenuItem2.MenuItems.Add(Me.MenuItem4)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem12)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem18)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem17)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem5)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem19)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem20)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem21)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem22)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem23)
        Me.MenuItem2.Text = "Cartes"
        '
        'MenuItem4
        '
        Me.MenuItem4.Text = "> Prévisions:"
        '
        'MenuItem12
        '
        Me.MenuItem12.Text = "Carte vigilance Météo France"
        '
        'MenuItem18
        '
        Me.MenuItem18.Text = "Avis d'évènements dangereux"
        '
        'MenuItem17
        '
        Me.MenuItem17.Text = "-"
        '
        'MenuItem5
        '
        Me.MenuItem5.Text = "> Observations:"
        '
        'MenuItem19
        '
        Me.MenuItem19.Text = "Détection des zones orageuses"
        '
        'MenuItem20
        '
        Me.MenuItem20.Text = "Radar d'impacts de foudre en France"
        '
        'MenuItem21
        '
        Me.MenuItem21.Text = "Radar animé d'impacts de foudre en Europe"
        '
        'MenuItem22
        '
        Me.MenuItem22.Text = "Carte satellite animée France"
        '
        'MenuItem23
        '
        Me.MenuItem23.Text = "Carte satellite animée Europe"
        '
        'texte_accueil
        '
        Me.texte_accueil.Font = New System.Drawing.Font("Tahoma", 20.0!, System.Drawing.FontStyle.Regular)
        Me.texte_accueil.Location = New System.Drawing.Point(0, 0)
        Me.texte_accueil.Name = "texte_accueil"
        Me.texte_accueil.Size = New System.Drawing.Size(227, 30)
        Me.texte_accueil.Text = "Accueil"
        '
        'texte_accueil_explication
        '
        Me.texte_accueil_explication.Location = New System.Drawing.Point(2, 32)
        Me.texte_accueil_explication.Name = "texte_accueil_explication"
        Me.texte_accueil_explication.Size = New System.Drawing.Size(225, 15)
        Me.texte_accueil_explication.Text = "Choisissez ce que vous souhaitez faire!"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(16, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(196, 20)
        Me.Label1.Text = "Actualités météorologiques:"
        '
        'Actualites
        '
        Me.Actualites.Location = New System.Drawing.Point(4, 72)
        Me.Actualites.Name = "Actualites"
        Me.Actualites.Size = New System.Drawing.Size(223, 77)
        Me.Actualites.Text = "actualités_reception"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(139, 143)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(86, 20)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "> Lire plus..."
        '
        'liens
        '
        Me.liens.Location = New System.Drawing.Point(113, 3)
        Me.liens.Name = "liens"
        Me.liens.Size = New System.Drawing.Size(28, 21)
        Me.liens.TabIndex = 6
        Me.liens.Visible = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(16, 175)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(209, 20)
        Me.Label2.Text = "Dernière alerte météorologique:"
        '
        'Alerte
        '
        Me.Alerte.Location = New System.Drawing.Point(4, 191)
        Me.Alerte.Name = "Alerte"
        Me.Alerte.Size = New System.Drawing.Size(223, 76)
        Me.Alerte.Text = "alerte_reception"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(75, 270)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(150, 20)
        Me.Button2.TabIndex = 11
        Me.Button2.Text = "> Transférer par SMS..."
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(1, 173)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(1, 55)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'avis_alerte
        '
        Me.avis_alerte.Location = New System.Drawing.Point(147, 3)
        Me.avis_alerte.Name = "avis_alerte"
        Me.avis_alerte.Size = New System.Drawing.Size(28, 21)
        Me.avis_alerte.TabIndex = 18
        Me.avis_alerte.Visible = False
        '
        'MenuItem25
        '
        Me.MenuItem25.Text = "-"
        '
        'Ecran_principal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoScrollMargin = New System.Drawing.Size(0, 5)
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.avis_alerte)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Alerte)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.liens)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Actualites)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.texte_accueil_explication)
        Me.Controls.Add(Me.texte_accueil)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Menu = Me.mainMenu1
        Me.Name = "Ecran_principal"
        Me.Text = "ZENRETIX Surveillance météorologique 2.5 Mobile"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents texte_accueil As System.Windows.Forms.Label
    Friend WithEvents texte_accueil_explication As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Actualites As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents liens As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Alerte As System.Windows.Forms.Label
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem19 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem22 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem23 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem24 As System.Windows.Forms.MenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents avis_alerte As System.Windows.Forms.TextBox
    Friend WithEvents MenuItem25 As System.Windows.Forms.MenuItem


End Class
