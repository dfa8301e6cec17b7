<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class calculator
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

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    Private mainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents texte_accueil_explication As System.Windows.Forms.Label
    Friend WithEvents texte_accueil As System.Windows.Forms.Label
    Friend WithEvents texte_resultat As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents explications As System.Windows.Forms.Label
    Friend WithEvents durée_secondes As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents chrono As System.Windows.Forms.Timer
    Friend WithEvents distance As System.Windows.Forms.Label
    Friend WithEvents durée_milisecondes As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents Touch_button1 As System.Windows.Forms.PictureBox
    Friend WithEvents Start As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(calculator))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.texte_accueil_explication = New System.Windows.Forms.Label
        Me.texte_accueil = New System.Windows.Forms.Label
        Me.texte_resultat = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.explications = New System.Windows.Forms.Label
        Me.durée_secondes = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.chrono = New System.Windows.Forms.Timer
        Me.distance = New System.Windows.Forms.Label
        Me.durée_milisecondes = New System.Windows.Forms.Label
        Me.Touch_button1 = New System.Windows.Forms.PictureBox
        Me.Start = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem2)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Retour"
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = "Remettre à zéro"
        '
        'texte_accueil_explication
        '
        Me.texte_accueil_explication.Location = New System.Drawing.Point(2, 32)
        Me.texte_accueil_explication.Name = "texte_accueil_explication"
        Me.texte_accueil_explication.Size = New System.Drawing.Size(235, 32)
        Me.texte_accueil_explication.Text = "Calculer la distance qui vous sépare de l'orage!"
        '
        'texte_accueil
        '
        Me.texte_accueil.BackColor = System.Drawing.Color.Transparent
        Me.texte_accueil.Font = New System.Drawing.Font("Tahoma", 20.0!, System.Drawing.FontStyle.Regular)
        Me.texte_accueil.Location = New System.Drawing.Point(0, 0)
        Me.texte_accueil.Name = "texte_accueil"
        Me.texte_accueil.Size = New System.Drawing.Size(240, 30)
        Me.texte_accueil.Text = "Calculer distance"
        '
        'texte_resultat
        '
        Me.texte_resultat.Location = New System.Drawing.Point(5, 231)
        Me.texte_resultat.Name = "texte_resultat"
        Me.texte_resultat.Size = New System.Drawing.Size(125, 32)
        Me.texte_resultat.Text = "L'orage est approximativement à"
        Me.texte_resultat.Visible = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(190, 231)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 32)
        Me.Label1.Text = "km"
        Me.Label1.Visible = False
        '
        'explications
        '
        Me.explications.Location = New System.Drawing.Point(5, 65)
        Me.explications.Name = "explications"
        Me.explications.Size = New System.Drawing.Size(232, 47)
        Me.explications.Text = "Chronomètrez le nombre de secondes qui séparent la vision de l'éclair et le bruit " & _
            "du tonnerre:"
        '
        'durée_secondes
        '
        Me.durée_secondes.Font = New System.Drawing.Font("Tahoma", 36.0!, System.Drawing.FontStyle.Regular)
        Me.durée_secondes.ForeColor = System.Drawing.Color.Green
        Me.durée_secondes.Location = New System.Drawing.Point(44, 106)
        Me.durée_secondes.Name = "durée_secondes"
        Me.durée_secondes.Size = New System.Drawing.Size(99, 52)
        Me.durée_secondes.Text = "00"
        Me.durée_secondes.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(25, 167)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(186, 40)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "Démarrer chronomètrage"
        Me.Button1.Visible = False
        '
        'chrono
        '
        Me.chrono.Interval = 10
        '
        'distance
        '
        Me.distance.BackColor = System.Drawing.Color.White
        Me.distance.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular)
        Me.distance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.distance.Location = New System.Drawing.Point(140, 231)
        Me.distance.Name = "distance"
        Me.distance.Size = New System.Drawing.Size(49, 30)
        Me.distance.Text = "00"
        Me.distance.Visible = False
        '
        'durée_milisecondes
        '
        Me.durée_milisecondes.BackColor = System.Drawing.Color.Transparent
        Me.durée_milisecondes.Font = New System.Drawing.Font("Tahoma", 26.0!, System.Drawing.FontStyle.Regular)
        Me.durée_milisecondes.ForeColor = System.Drawing.Color.LimeGreen
        Me.durée_milisecondes.Location = New System.Drawing.Point(118, 119)
        Me.durée_milisecondes.Name = "durée_milisecondes"
        Me.durée_milisecondes.Size = New System.Drawing.Size(60, 43)
        Me.durée_milisecondes.Text = "'00"
        '
        'Touch_button1
        '
        Me.Touch_button1.BackColor = System.Drawing.Color.Transparent
        Me.Touch_button1.Image = CType(resources.GetObject("Touch_button1.Image"), System.Drawing.Image)
        Me.Touch_button1.Location = New System.Drawing.Point(25, 169)
        Me.Touch_button1.Name = "Touch_button1"
        Me.Touch_button1.Size = New System.Drawing.Size(187, 36)
        Me.Touch_button1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'Start
        '
        Me.Start.Location = New System.Drawing.Point(184, 138)
        Me.Start.Name = "Start"
        Me.Start.Size = New System.Drawing.Size(27, 20)
        Me.Start.Text = "0"
        Me.Start.Visible = False
        '
        'calculator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.Start)
        Me.Controls.Add(Me.durée_milisecondes)
        Me.Controls.Add(Me.Touch_button1)
        Me.Controls.Add(Me.distance)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.explications)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.texte_resultat)
        Me.Controls.Add(Me.texte_accueil_explication)
        Me.Controls.Add(Me.texte_accueil)
        Me.Controls.Add(Me.durée_secondes)
        Me.Menu = Me.mainMenu1
        Me.MinimizeBox = False
        Me.Name = "calculator"
        Me.Text = "ZENRETIX OrageCalculator"
        Me.ResumeLayout(False)

    End Sub
End Class
