' Stand-in for Microsoft.WindowsMobile.PocketOutlook, the phone's contacts and messaging.
' Sending appends the message to an outbox text file: PHONE_OUTBOX, or phone-outbox.txt in the
' temporary folder. A message with an empty recipient is refused, as the phone refuses it.
Imports System.IO

Namespace Microsoft.WindowsMobile.PocketOutlook

    Public Class Contact
        Public FirstName As String
        Public MobileTelephoneNumber As String
        Public Email1Address As String
        Public Picture As Bitmap
    End Class

    Public Class Recipient
        Public Name As String
        Public Address As String

        Public Sub New(ByVal name As String, ByVal address As String)
            Me.Name = name
            Me.Address = address
        End Sub
    End Class

    Public Class EmailAccount
        ''' <summary>
        ''' Fixed here; on the phone each account carries its own configured name.
        ''' </summary>
        Public Name As String = "Messagerie"
    End Class

    ' The session and the message hold the phone's resources there; here, nothing to release.
    Public Class OutlookSession
        Implements IDisposable
        ''' <summary>
        ''' Always one account here; the platform lists the accounts set up on the phone.
        ''' </summary>
        Public ReadOnly EmailAccounts As New List(Of EmailAccount)(New EmailAccount() {New EmailAccount()})

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class EmailMessage
        Implements IDisposable
        Public ReadOnly [To] As New List(Of Recipient)
        Public Subject As String
        Public BodyText As String

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        Public Sub Send(ByVal account As EmailAccount)
            If [To].Count = 0 Then Throw New InvalidOperationException("No recipient.")
            For Each r As Recipient In [To]
                Outbox.Append("E-mail (" & account.Name & ")", r.Address, Subject, BodyText)
            Next
        End Sub
    End Class

    Public Class SmsMessage
        ''' <summary>
        ''' Ignored by this stub; on the phone it asks the network for a delivery report.
        ''' </summary>
        Public RequestDeliveryReport As Boolean
        Private ReadOnly number As String
        Private ReadOnly body As String

        Public Sub New(ByVal number As String, ByVal body As String)
            Me.number = number
            Me.body = body
        End Sub

        Public Sub Send()
            Outbox.Append("SMS", number, "", body)
        End Sub
    End Class

    Public Module Outbox
        Public ReadOnly Property FilePath() As String
            Get
                Dim setting As String = Environment.GetEnvironmentVariable("PHONE_OUTBOX")
                If String.IsNullOrEmpty(setting) Then Return Path.Combine(Path.GetTempPath(), "phone-outbox.txt")
                Return setting
            End Get
        End Property

        Public Sub Append(ByVal kind As String, ByVal recipient As String, ByVal subject As String, ByVal body As String)
            If String.IsNullOrEmpty(recipient) Then Throw New InvalidOperationException("Empty recipient.")
            File.AppendAllText(FilePath, kind & " to " & recipient & Environment.NewLine & _
                "Subject: " & subject & Environment.NewLine & body & Environment.NewLine & "----" & Environment.NewLine)
        End Sub
    End Module

End Namespace
