' Lets the user write a support ticket and send it as an HTML email over SMTP, with one chosen
' image file attached. The load button stores the file path and a flag in the form's fields. The
' OK button calls SendMail. SendMail builds the body from the text boxes and sends only when
' CheckSend finds every field filled and that flag set. The form closes only after a successful
' send, while cancel closes it at once. Errors are caught and shown in message boxes, and the
' helpers report failure as False or an empty string.
Imports System.Net.Mail
Imports Calrador.Common

Public Class frmTicketErstellen

    ''' <summary>
    ''' Set True only when the dialog returns a non-empty path. CheckSend blocks sending while it is
    ''' False, so SendMail only attaches _sPfad after a file was picked.
    ''' </summary>
    Private _bScreenshot As Boolean = False
    ''' <summary>
    ''' Overwritten each time the dialog ends with OK. If the dialog is cancelled, the earlier
    ''' selection stays.
    ''' </summary>
    Private _sPfad As String = String.Empty

#Region "Events"

    Private Sub btnLoad_Click(sender As Object, e As EventArgs) Handles btnLoad.Click
        Try
            LoadScreenshot()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmTicketErstellen.btnLoad_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Dim bSuccessfull As Boolean = False
        Try
            ' SendMail returns False on both missing input and send errors. The form then stays
            ' open, so the user's entries are kept for correction.
            bSuccessfull = SendMail()
            If bSuccessfull Then
                Closing()
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmTicketErstellen.btnOk_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Try
            Closing()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmTicketErstellen.btnCancel_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region
#Region "Methods"

    Private Sub Closing()
        Try
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmTicketErstellen.Close(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True even when the dialog is cancelled, and False only when an exception occurs.
    ''' btnLoad_Click ignores the result.
    ''' </summary>
    Private Function LoadScreenshot() As Boolean
        Try
            Using openfile As New OpenFileDialog
                openfile.AddExtension = True
                openfile.DefaultExt = ".jpg"
                openfile.CheckFileExists = True
                openfile.Multiselect = False
                openfile.Filter = "Bilddateien(*.BMP;*.JPG;*.GIF;*.PNG)|*.BMP;*.JPG;*.GIF;*.PNG|Alle Dateien (*.*)|*.*"
                openfile.Title = "Datei für Screenshot auswählen"
                openfile.InitialDirectory = My.Application.Info.DirectoryPath
                If openfile.ShowDialog() = DialogResult.OK Then
                    _sPfad = openfile.FileName
                    ' An OK result with an empty file name resets the flag, so a later send is
                    ' blocked until a real file is chosen.
                    If _sPfad <> String.Empty Then
                        _bScreenshot = True
                        lblPfad.Text = openfile.FileName
                    Else
                        _bScreenshot = False
                        lblPfad.Text = "Kein Screenshot ausgewählt. Bitte wählen Sie einen Screenshot aus!"
                    End If
                End If
            End Using

            Return True
        Catch ex As Exception
            MessageBox.Show("Fehler in frmTicketErstellen.LoadScreenshot(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Private Function SendMail() As Boolean
        ' These lines run before the Try. An exception while reading settings or creating the
        ' client reaches the handler in btnOk_Click instead.
        Dim sServer As String = My.Settings.TICKET_SMTPServer
        Dim iPort As Integer = My.Settings.TICKET_SMTPPort
        Dim sFrom As String = "servicemanager@vendor.example"
        Dim sTo As String = "SupportIxsator@vendor.example"
        Dim sBody As String = BuildBody()
        Dim objMail As MailMessage = New MailMessage
        Dim objSmtp As SmtpClient = New SmtpClient(sServer, iPort)

        ' Validation runs after the message and client already exist, so both are disposed here
        ' before the early return.
        If Not CheckSend() Then
            objSmtp.Dispose()
            objMail.Dispose()
            Return False
        End If

        Try
            objMail.From = New MailAddress(sFrom)
            With objMail
                .To.Add(sTo)
                .Subject = "Supportticket IxsatorBasic"
                .Body = sBody
                .IsBodyHtml = True
                ' The attachment opens the file at _sPfad. If that file has since been moved or
                ' deleted, the exception lands in the Catch below and nothing is sent.
                .Attachments.Add(New Attachment(_sPfad))
            End With

            With objSmtp
                .UseDefaultCredentials = False
                .Send(objMail)
            End With

            Return True
        Catch ex As Exception
            MessageBox.Show("Fehler in frmTicketErstellen.SendMail(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            objSmtp.Dispose()
            objSmtp = Nothing

            objMail.Dispose()
            objMail = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Gathers every missing entry instead of stopping at the first. For example, an empty company
    ''' name plus no screenshot lists both "- Firmenname" and "- Screenshot" in one box. Only a
    ''' fully empty string counts as missing, so whitespace passes.
    ''' </summary>
    Private Function CheckSend() As Boolean
        Try
            Dim bAvailable As Boolean = True
            Dim sText As String = String.Empty
            If txtFirmenname.Text = String.Empty Then
                sText &= "- Firmenname" & vbNewLine
                bAvailable = False
            End If
            If txtAnsprechpartner.Text = String.Empty Then
                sText &= "- Ansprechpartner" & vbNewLine
                bAvailable = False
            End If
            If txtMail.Text = String.Empty Then
                sText &= "- E-Mail" & vbNewLine
                bAvailable = False
            End If
            If txtNachricht.Text = String.Empty Then
                sText &= "- Nachrichtentext" & vbNewLine
                bAvailable = False
            End If
            If Not _bScreenshot Then
                sText &= "- Screenshot" & vbNewLine
                bAvailable = False
            End If

            If Not bAvailable Then
                MessageBox.Show("Es wurden einige Felder nicht ausgefüllt." & vbNewLine & "Bitte alle Felder ausfüllen!" & vbNewLine & sText.Trim(vbNewLine), "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Return bAvailable
        Catch ex As Exception
            MessageBox.Show("Fehler in frmTicketErstellen.CheckSend(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The message text has its line breaks turned into &lt;br&gt; because the mail is sent as
    ''' HTML. For example, "a", a line break, then "b" becomes "a&lt;br&gt;b". The other fields are
    ''' inserted as typed.
    ''' </summary>
    Private Function BuildBody() As String
        Try
            Dim sBody As String

            sBody = "Es wurde ein Ticket aus der IxsatorBasic verschickt:" &
                    "<br><br>" &
                    "Firma: " & txtFirmenname.Text & "<br>" &
                    "Ansprechpartner: " & txtAnsprechpartner.Text & "<br>" &
                    "E-Mail: " & txtMail.Text & "<br><br>" &
                    "Nachricht:" & "<br>" &
                    txtNachricht.Text.Replace(vbNewLine, "<br>")

            Return sBody
        Catch ex As Exception
            MessageBox.Show("Fehler in frmTicketErstellen.SendMail(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return String.Empty
        End Try
    End Function
#End Region

    Private Sub frmTicketErstellen_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
