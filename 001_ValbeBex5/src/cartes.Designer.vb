<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cartes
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
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.MenuItem18 = New System.Windows.Forms.MenuItem
        Me.MenuItem19 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.texte_accueil = New System.Windows.Forms.Label
        Me.code = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem5)
        '
        'MenuItem1
        '
        Me.MenuItem1.MenuItems.Add(Me.MenuItem16)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem19)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem2)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem4)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem3)
        Me.MenuItem1.Text = "Menu"
        '
        'MenuItem16
        '
        Me.MenuItem16.MenuItems.Add(Me.MenuItem17)
        Me.MenuItem16.MenuItems.Add(Me.MenuItem18)
        Me.MenuItem16.Text = "Alerter et joindre le lien de la carte..."
        '
        'MenuItem17
        '
        Me.MenuItem17.Text = "Par SMS..."
        '
        'MenuItem18
        '
        Me.MenuItem18.Text = "Par e-mail..."
        '
        'MenuItem19
        '
        Me.MenuItem19.Text = "-"
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = "Actualiser"
        '
        'MenuItem4
        '
        Me.MenuItem4.Text = "-"
        '
        'MenuItem3
        '
        Me.MenuItem3.Text = "Retour"
        '
        'MenuItem5
        '
        Me.MenuItem5.MenuItems.Add(Me.MenuItem6)
        Me.MenuItem5.MenuItems.Add(Me.MenuItem8)
        Me.MenuItem5.MenuItems.Add(Me.MenuItem9)
        Me.MenuItem5.MenuItems.Add(Me.MenuItem10)
        Me.MenuItem5.MenuItems.Add(Me.MenuItem7)
        Me.MenuItem5.MenuItems.Add(Me.MenuItem11)
        Me.MenuItem5.MenuItems.Add(Me.MenuItem12)
        Me.MenuItem5.MenuItems.Add(Me.MenuItem13)
        Me.MenuItem5.MenuItems.Add(Me.MenuItem14)
        Me.MenuItem5.MenuItems.Add(Me.MenuItem15)
        Me.MenuItem5.Text = "Autres cartes"
        '
        'MenuItem6
        '
        Me.MenuItem6.Text = "> Prévisions:"
        '
        'MenuItem8
        '
        Me.MenuItem8.Text = "Carte vigilance Météo France"
        '
        'MenuItem9
        '
        Me.MenuItem9.Text = "Avis d'évènements dangereux"
        '
        'MenuItem10
        '
        Me.MenuItem10.Text = "-"
        '
        'MenuItem7
        '
        Me.MenuItem7.Text = "> Observations:"
        '
        'MenuItem11
        '
        Me.MenuItem11.Text = "Détection des zones orageuses"
        '
        'MenuItem12
        '
        Me.MenuItem12.Text = "Radar d'impacts de foudre en France"
        '
        'MenuItem13
        '
        Me.MenuItem13.Text = "Radar animé d'impacts de foudre en Europe"
        '
        'MenuItem14
        '
        Me.MenuItem14.Text = "Carte satellite animée France"
        '
        'MenuItem15
        '
        Me.MenuItem15.Text = "Carte satellite animée Europe"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 33)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(240, 235)
        '
        'texte_accueil
        '
        Me.texte_accueil.Font = New System.Drawing.Font("Tahoma", 20.0!, System.Drawing.FontStyle.Regular)
        Me.texte_accueil.Location = New System.Drawing.Point(0, 0)
        Me.texte_accueil.Name = "texte_accueil"
        Me.texte_accueil.Size = New System.Drawing.Size(227, 30)
        Me.texte_accueil.Text = "Accueil"
        '
        'code
        '
        Me.code.Location = New System.Drawing.Point(221, 6)
        Me.code.Name = "code"
        Me.code.Size = New System.Drawing.Size(16, 21)
        Me.code.TabIndex = 4
        Me.code.Visible = False
        '
        'cartes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.code)
        Me.Controls.Add(Me.texte_accueil)
        Me.Controls.Add(Me.WebBrowser1)
        Me.KeyPreview = True
        Me.Menu = Me.mainMenu1
        Me.MinimizeBox = False
        Me.Name = "cartes"
        Me.Text = "Cartes"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents texte_accueil As System.Windows.Forms.Label
    Friend WithEvents code As System.Windows.Forms.TextBox
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem19 As System.Windows.Forms.MenuItem
End Class
