Imports System.Net.Mail

Public Class Feedback

    ''' <summary>
    ''' Mails the message to FeedbackEmail through the SMTP server FeedbackServer. When sending
    ''' fails, the window stays open with the message.
    ''' </summary>
    Private Sub btnSend_Click(sender As Object, e As EventArgs) Handles btnSend.Click
        If String.IsNullOrWhiteSpace(txtMessage.Text) Then
            MsgBox("Please type your feedback before sending it.", MsgBoxStyle.Exclamation, "Feedback")
            Return
        End If
        Try
            Using client As New SmtpClient(My.Settings.FeedbackServer)
                client.Send(My.Settings.FeedbackEmail, My.Settings.FeedbackEmail, "Webby Feedback", txtMessage.Text)
            End Using
        Catch ex As SmtpException
            MsgBox("Your feedback could not be sent: " & ex.GetBaseException().Message, MsgBoxStyle.Critical, "Feedback")
            Return
        End Try
        MsgBox("Thank you for your feedback!", MsgBoxStyle.Information, "Feedback")
        Me.Close()
    End Sub
End Class
