<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Update_form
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Update_form))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.MAJ_CODE = New System.Windows.Forms.TextBox()
        Me.resultat_maj = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.resultat_verification_maj = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.texte_accueil_explication = New System.Windows.Forms.Label()
        Me.texte_accueil = New System.Windows.Forms.Label()
        Me.Recherche = New System.Windows.Forms.Timer()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Quitter"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.MAJ_CODE)
        Me.Panel1.Controls.Add(Me.resultat_maj)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.resultat_verification_maj)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.texte_accueil_explication)
        Me.Panel1.Controls.Add(Me.texte_accueil)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(237, 265)
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(1, 129)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(17, 78)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(203, 38)
        Me.Button2.TabIndex = 16
        Me.Button2.Text = "Mettre à jour l'application..."
        Me.Button2.Visible = False
        '
        'MAJ_CODE
        '
        Me.MAJ_CODE.Location = New System.Drawing.Point(38, 241)
        Me.MAJ_CODE.Name = "MAJ_CODE"
        Me.MAJ_CODE.Size = New System.Drawing.Size(32, 21)
        Me.MAJ_CODE.TabIndex = 10
        Me.MAJ_CODE.Text = "251"
        Me.MAJ_CODE.Visible = False
        '
        'resultat_maj
        '
        Me.resultat_maj.Location = New System.Drawing.Point(38, 150)
        Me.resultat_maj.Name = "resultat_maj"
        Me.resultat_maj.Size = New System.Drawing.Size(189, 40)
        Me.resultat_maj.Text = "Appuyez sur ""Rechercher des mises à jour..."""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 131)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(138, 19)
        Me.Label1.Text = "Mise à jour disponible:"
        '
        'resultat_verification_maj
        '
        Me.resultat_verification_maj.Location = New System.Drawing.Point(0, 241)
        Me.resultat_verification_maj.Name = "resultat_verification_maj"
        Me.resultat_verification_maj.Size = New System.Drawing.Size(32, 21)
        Me.resultat_verification_maj.TabIndex = 7
        Me.resultat_verification_maj.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(179, 7)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(17, 78)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(203, 38)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Rechercher des mises à jour..."
        '
        'texte_accueil_explication
        '
        Me.texte_accueil_explication.Location = New System.Drawing.Point(2, 32)
        Me.texte_accueil_explication.Name = "texte_accueil_explication"
        Me.texte_accueil_explication.Size = New System.Drawing.Size(179, 32)
        Me.texte_accueil_explication.Text = "Rechercher des mises à jour pour votre application."
        '
        'texte_accueil
        '
        Me.texte_accueil.Font = New System.Drawing.Font("Tahoma", 20.0!, System.Drawing.FontStyle.Regular)
        Me.texte_accueil.Location = New System.Drawing.Point(0, 0)
        Me.texte_accueil.Name = "texte_accueil"
        Me.texte_accueil.Size = New System.Drawing.Size(220, 30)
        Me.texte_accueil.Text = "ZENRETIX Update"
        '
        'Recherche
        '
        Me.Recherche.Interval = 10000
        '
        'Update_form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.Panel1)
        Me.KeyPreview = True
        Me.Menu = Me.mainMenu1
        Me.Name = "Update_form"
        Me.Text = "ZENRETIX Update 1 Mobile Edition"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents texte_accueil_explication As System.Windows.Forms.Label
    Friend WithEvents texte_accueil As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents Recherche As System.Windows.Forms.Timer
    Friend WithEvents resultat_verification_maj As System.Windows.Forms.TextBox
    Friend WithEvents resultat_maj As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MAJ_CODE As System.Windows.Forms.TextBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
End Class
