Imports System.Net
Imports System.Net.Sockets

Public Class FeedbackWindowTests
    Inherits FormsTest

    ''' <summary>
    ''' Clicks Form1's btnFeedback first, then takes the form from the Feedback default instance,
    ''' which is the object the program itself uses under that name, and types the message into it.
    ''' </summary>
    Private Function OpenFeedback(message As String) As Global.Webby.Feedback
        ShowForm1().btnFeedback.PerformClick()
        Dim feedback = Global.Webby.My.MyProject.Forms.Feedback
        feedback.txtMessage.Text = message
        Return feedback
    End Function

    Private Sub Send(feedback As Global.Webby.Feedback)
        ' Each path through btnSend_Click shows exactly one message box: the warning, the error or
        ' the thanks. Clicking OK on the first modal window is therefore enough to let
        ' PerformClick return.
        Answer(Sub() feedback.btnSend.PerformClick(), Sub(box) Click(box, "OK"))
    End Sub

    ''' <summary>
    ''' A plain SMTP receiver: answers every command and hands back what came after DATA.
    ''' </summary>
    Private Shared Function ReceiveOneMail(listener As TcpListener) As Task(Of String)
        ' Runs on a pool thread because AcceptTcpClient blocks until SmtpClient connects. In a
        ' typical exchange, EHLO and MAIL FROM get 250. DATA gets 354 and turns data mode on, so
        ' the headers and body are collected. The lone dot then gets 250 and ends data mode, and
        ' QUIT returns the collected text.
        Return Task.Run(Function()
                            Using client = listener.AcceptTcpClient(), stream = client.GetStream(),
                                  reader As New IO.StreamReader(stream), writer As New IO.StreamWriter(stream) With {.AutoFlush = True, .NewLine = vbCrLf}
                                Dim mail As New Text.StringBuilder, inData = False
                                writer.WriteLine("220 localhost")
                                Do
                                    Dim line = reader.ReadLine()
                                    If line Is Nothing OrElse line = "QUIT" Then Return mail.ToString()
                                    If inData AndAlso line <> "." Then
                                        mail.AppendLine(line)
                                    Else
                                        writer.WriteLine(If(line = "DATA", "354 Go ahead", "250 OK"))
                                        inData = line = "DATA"
                                    End If
                                Loop
                            End Using
                        End Function)
    End Function

    <Fact>
    Public Sub SendMailsTheMessageThroughTheFeedbackServer()
        ' An SmtpClient given only a host name connects on SMTP port 25, so the receiver listens
        ' there.
        Dim listener As New TcpListener(IPAddress.Loopback, 25)
        listener.Start()
        Dim mail = ReceiveOneMail(listener)
        Dim feedback = OpenFeedback("Tabs work well.")
        Send(feedback)
        listener.Stop()
        ' Result waits for the receiver to finish.
        Assert.Contains("Subject: Webby Feedback", mail.Result)
        Assert.Contains("Tabs work well.", mail.Result)
        Assert.True(feedback.IsDisposed)
    End Sub

    <Fact>
    Public Sub AnEmptyMessageIsRefusedAndNothingIsSent()
        Dim listener As New TcpListener(IPAddress.Loopback, 25)
        listener.Start()
        Dim feedback = OpenFeedback("")
        Send(feedback)
        ' The blank check returns before any SmtpClient is made, so no connection should be
        ' waiting.
        Dim connected = listener.Pending()
        listener.Stop()
        Assert.False(connected)
        Assert.False(feedback.IsDisposed)
    End Sub

    <Fact>
    Public Sub AFailedSendKeepsTheWindowAndTheMessage()
        ' With no listener the connection fails and SmtpClient raises SmtpException. The handler
        ' then returns before Me.Close.
        Dim feedback = OpenFeedback("Tabs work well.")
        Send(feedback)
        Assert.False(feedback.IsDisposed)
        Assert.Equal("Tabs work well.", feedback.txtMessage.Text)
    End Sub
End Class
