<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class envoi_sms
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(envoi_sms))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Heightpanel = New System.Windows.Forms.TextBox
        Me.ouvert_depuis = New System.Windows.Forms.TextBox
        Me.TextBox_numero = New System.Windows.Forms.TextBox
        Me.TextBox_smsbody = New System.Windows.Forms.TextBox
        Me.Label_body = New System.Windows.Forms.Label
        Me.Button_contact = New System.Windows.Forms.Button
        Me.TextBox_contact = New System.Windows.Forms.TextBox
        Me.label_contact = New System.Windows.Forms.Label
        Me.texte_accueil_explication = New System.Windows.Forms.Label
        Me.texte_accueil = New System.Windows.Forms.Label
        Me.PictureBox_contact = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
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
        Me.MenuItem1.MenuItems.Add(Me.MenuItem9)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem10)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem4)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem5)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem8)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem6)
        resources.ApplyResources(Me.MenuItem1, "MenuItem1")
        '
        'MenuItem3
        '
        resources.ApplyResources(Me.MenuItem3, "MenuItem3")
        '
        'MenuItem7
        '
        resources.ApplyResources(Me.MenuItem7, "MenuItem7")
        '
        'MenuItem9
        '
        Me.MenuItem9.MenuItems.Add(Me.MenuItem11)
        Me.MenuItem9.MenuItems.Add(Me.MenuItem12)
        resources.ApplyResources(Me.MenuItem9, "MenuItem9")
        '
        'MenuItem11
        '
        resources.ApplyResources(Me.MenuItem11, "MenuItem11")
        '
        'MenuItem12
        '
        resources.ApplyResources(Me.MenuItem12, "MenuItem12")
        '
        'MenuItem10
        '
        resources.ApplyResources(Me.MenuItem10, "MenuItem10")
        '
        'MenuItem4
        '
        resources.ApplyResources(Me.MenuItem4, "MenuItem4")
        '
        'MenuItem5
        '
        resources.ApplyResources(Me.MenuItem5, "MenuItem5")
        '
        'MenuItem8
        '
        resources.ApplyResources(Me.MenuItem8, "MenuItem8")
        '
        'MenuItem6
        '
        resources.ApplyResources(Me.MenuItem6, "MenuItem6")
        '
        'MenuItem2
        '
        resources.ApplyResources(Me.MenuItem2, "MenuItem2")
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me.Heightpanel)
        Me.Panel1.Controls.Add(Me.ouvert_depuis)
        Me.Panel1.Controls.Add(Me.TextBox_numero)
        Me.Panel1.Controls.Add(Me.TextBox_smsbody)
        Me.Panel1.Controls.Add(Me.Label_body)
        Me.Panel1.Controls.Add(Me.Button_contact)
        Me.Panel1.Controls.Add(Me.TextBox_contact)
        Me.Panel1.Controls.Add(Me.label_contact)
        Me.Panel1.Controls.Add(Me.texte_accueil_explication)
        Me.Panel1.Controls.Add(Me.texte_accueil)
        Me.Panel1.Controls.Add(Me.PictureBox_contact)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Name = "Panel1"
        '
        'Heightpanel
        '
        resources.ApplyResources(Me.Heightpanel, "Heightpanel")
        Me.Heightpanel.Name = "Heightpanel"
        '
        'ouvert_depuis
        '
        resources.ApplyResources(Me.ouvert_depuis, "ouvert_depuis")
        Me.ouvert_depuis.Name = "ouvert_depuis"
        '
        'TextBox_numero
        '
        resources.ApplyResources(Me.TextBox_numero, "TextBox_numero")
        Me.TextBox_numero.Name = "TextBox_numero"
        '
        'TextBox_smsbody
        '
        resources.ApplyResources(Me.TextBox_smsbody, "TextBox_smsbody")
        Me.TextBox_smsbody.Name = "TextBox_smsbody"
        '
        'Label_body
        '
        resources.ApplyResources(Me.Label_body, "Label_body")
        Me.Label_body.Name = "Label_body"
        '
        'Button_contact
        '
        resources.ApplyResources(Me.Button_contact, "Button_contact")
        Me.Button_contact.Name = "Button_contact"
        '
        'TextBox_contact
        '
        resources.ApplyResources(Me.TextBox_contact, "TextBox_contact")
        Me.TextBox_contact.Name = "TextBox_contact"
        '
        'label_contact
        '
        resources.ApplyResources(Me.label_contact, "label_contact")
        Me.label_contact.Name = "label_contact"
        '
        'texte_accueil_explication
        '
        resources.ApplyResources(Me.texte_accueil_explication, "texte_accueil_explication")
        Me.texte_accueil_explication.Name = "texte_accueil_explication"
        '
        'texte_accueil
        '
        resources.ApplyResources(Me.texte_accueil, "texte_accueil")
        Me.texte_accueil.Name = "texte_accueil"
        '
        'PictureBox_contact
        '
        resources.ApplyResources(Me.PictureBox_contact, "PictureBox_contact")
        Me.PictureBox_contact.Name = "PictureBox_contact"
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        '
        'envoi_sms
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.Panel1)
        Me.KeyPreview = True
        Me.Menu = Me.mainMenu1
        Me.MinimizeBox = False
        Me.Name = "envoi_sms"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents ouvert_depuis As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_numero As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_smsbody As System.Windows.Forms.TextBox
    Friend WithEvents Label_body As System.Windows.Forms.Label
    Friend WithEvents Button_contact As System.Windows.Forms.Button
    Friend WithEvents TextBox_contact As System.Windows.Forms.TextBox
    Friend WithEvents label_contact As System.Windows.Forms.Label
    Friend WithEvents texte_accueil_explication As System.Windows.Forms.Label
    Friend WithEvents texte_accueil As System.Windows.Forms.Label
    Friend WithEvents PictureBox_contact As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents InputPanel1 As Microsoft.WindowsCE.Forms.InputPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Heightpanel As System.Windows.Forms.TextBox
End Class
