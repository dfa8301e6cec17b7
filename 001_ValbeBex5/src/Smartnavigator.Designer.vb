<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Smartnavigator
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
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.MenuItem8 = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.MenuItem9 = New System.Windows.Forms.MenuItem()
        Me.MenuItem10 = New System.Windows.Forms.MenuItem()
        Me.MenuItem11 = New System.Windows.Forms.MenuItem()
        Me.MenuItem12 = New System.Windows.Forms.MenuItem()
        Me.MenuItem13 = New System.Windows.Forms.MenuItem()
        Me.MenuItem14 = New System.Windows.Forms.MenuItem()
        Me.MenuItem15 = New System.Windows.Forms.MenuItem()
        Me.MenuItem16 = New System.Windows.Forms.MenuItem()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.Adresse = New System.Windows.Forms.TextBox()
        Me.Button_navig = New System.Windows.Forms.Button()
        Me.MenuItem17 = New System.Windows.Forms.MenuItem()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem7)
        '
        'MenuItem1
        '
        Me.MenuItem1.MenuItems.Add(Me.MenuItem2)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem3)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem8)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem4)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem17)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem6)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem5)
        Me.MenuItem1.Text = "Menu"
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = "Précédent"
        '
        'MenuItem3
        '
        Me.MenuItem3.Text = "Suivant"
        '
        'MenuItem8
        '
        Me.MenuItem8.Text = "-"
        '
        'MenuItem4
        '
        Me.MenuItem4.Text = "Actualiser"
        '
        'MenuItem6
        '
        Me.MenuItem6.Text = "-"
        '
        'MenuItem5
        '
        Me.MenuItem5.Text = "Quitter"
        '
        'MenuItem7
        '
        Me.MenuItem7.MenuItems.Add(Me.MenuItem9)
        Me.MenuItem7.MenuItems.Add(Me.MenuItem14)
        Me.MenuItem7.MenuItems.Add(Me.MenuItem15)
        Me.MenuItem7.MenuItems.Add(Me.MenuItem16)
        Me.MenuItem7.Text = "Favoris"
        '
        'MenuItem9
        '
        Me.MenuItem9.MenuItems.Add(Me.MenuItem10)
        Me.MenuItem9.MenuItems.Add(Me.MenuItem11)
        Me.MenuItem9.MenuItems.Add(Me.MenuItem12)
        Me.MenuItem9.MenuItems.Add(Me.MenuItem13)
        Me.MenuItem9.Text = "Rechercher sur internet"
        '
        'MenuItem10
        '
        Me.MenuItem10.Text = "Google"
        '
        'MenuItem11
        '
        Me.MenuItem11.Text = "Bing"
        '
        'MenuItem12
        '
        Me.MenuItem12.Text = "Yahoo!"
        '
        'MenuItem13
        '
        Me.MenuItem13.Text = "Wikipedia"
        '
        'MenuItem14
        '
        Me.MenuItem14.Text = "-"
        '
        'MenuItem15
        '
        Me.MenuItem15.Text = "Atelier Logiciel"
        '
        'MenuItem16
        '
        Me.MenuItem16.Text = "-"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 28)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(240, 240)
        '
        'Adresse
        '
        Me.Adresse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Adresse.Location = New System.Drawing.Point(3, 3)
        Me.Adresse.Name = "Adresse"
        Me.Adresse.Size = New System.Drawing.Size(199, 21)
        Me.Adresse.TabIndex = 1
        '
        'Button_navig
        '
        Me.Button_navig.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_navig.Location = New System.Drawing.Point(205, 3)
        Me.Button_navig.Name = "Button_navig"
        Me.Button_navig.Size = New System.Drawing.Size(32, 20)
        Me.Button_navig.TabIndex = 2
        Me.Button_navig.Text = "OK"
        '
        'MenuItem17
        '
        Me.MenuItem17.Text = "Arrêter"
        '
        'Smartnavigator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.Button_navig)
        Me.Controls.Add(Me.Adresse)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Menu = Me.mainMenu1
        Me.Name = "Smartnavigator"
        Me.Text = "ZENRETIX SmartNavigator Mobile"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents Adresse As System.Windows.Forms.TextBox
    Friend WithEvents Button_navig As System.Windows.Forms.Button
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem

End Class
