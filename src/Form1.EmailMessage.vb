Imports System.Net.Sockets
Imports System.Net.Mail
Imports System.Security.Cryptography


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Email contents 
    Private Structure EmailMessage
        ''' <summary>
        ''' Being a Structure, an EmailMessage is copied field by field on assignment or when passed
        ''' ByVal, so edits to a copy leave the original unchanged.
        ''' </summary>
        Public Sender As String 'Enter the email address to send the email from
        Public Recipient As String 'Enter the email address to send the email to
        Public Subject As String 'the subject of the email message
        Public Body As String  'the body of the email message 
    End Structure

End Class
