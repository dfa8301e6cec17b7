' Stand-in for Microsoft.WindowsMobile.Forms.ChooseContactDialog, the phone's contact picker:
' a plain modal dialog listing the contacts of contacts.txt (first name;mobile;e-mail a line).
Imports System.IO
Imports Microsoft.WindowsMobile.PocketOutlook

Namespace Microsoft.WindowsMobile.Forms

    Public Class ChooseContactDialog
        Inherits Form

        Public Contacts As New List(Of Contact)
        Public ReadOnly List As New ListBox()
        ''' <summary>
        ''' Ignored in this stub, so any listed contact can be picked; the platform dialog uses it
        ''' to choose between picking whole contacts and picking their single properties.
        ''' </summary>
        Public ChooseContactOnly As Boolean
        Public SelectedContact As Contact

        Public Sub New()
            Text = "Contacts"
            ClientSize = New Size(240, 268)
            List.SetBounds(0, 0, 240, 236)
            Dim ok As New Button() With {.Text = "OK", .DialogResult = DialogResult.OK}
            Dim cancel As New Button() With {.Text = "Annuler", .DialogResult = DialogResult.Cancel}
            ok.SetBounds(40, 240, 75, 24)
            cancel.SetBounds(125, 240, 75, 24)
            Controls.AddRange(New Control() {List, ok, cancel})
            AcceptButton = ok
            CancelButton = cancel
            Dim file As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "contacts.txt")
            For Each line As String In System.IO.File.ReadAllLines(file)
                Dim fields() As String = line.Split(";"c)
                If line.StartsWith("#") OrElse fields.Length < 3 Then Continue For
                Contacts.Add(New Contact() With {.FirstName = fields(0), .MobileTelephoneNumber = fields(1), .Email1Address = fields(2)})
                List.Items.Add(fields(0))
            Next
        End Sub

        Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
            SelectedContact = Nothing
            If DialogResult = DialogResult.OK AndAlso List.SelectedIndex >= 0 Then SelectedContact = Contacts(List.SelectedIndex)
            MyBase.OnFormClosed(e)
        End Sub
    End Class

End Namespace
