Imports System.Windows.Forms
Imports MySqlConnector
Imports System.Net
Imports System.Net.Mail
Imports System.IO
Imports System.Text

Public Module EmailManager

    Dim Yai As Boolean = False

    ''' <summary>
    ''' Each read calls Database.GetMariaDBConnString again, so every connection opened below uses
    ''' whatever string that call returns at that moment.
    ''' </summary>
    Private ReadOnly Property ConnString As String
        Get
            Return Database.GetMariaDBConnString()
        End Get
    End Property

    ''' <summary>
    ''' Counts the employees in CkCompTPrn that have a Nominas row for valor8 and a non-empty
    ''' valor18 after GetContratadoDir. valx starts at 1, so it ends as that count plus one. For
    ''' example, with three ids where two resolve to an address, valx ends at 3. SendEmails then
    ''' uses valx as the progress bar maximum.
    ''' </summary>
    Public Sub CheckEmailAllIncluded()
        valx = 1
        Try
            ' A new connection is opened for each employee. The first exception ends the whole
            ' loop through the Catch, and the remaining ids are not counted.
            For i = 0 To CkCompTPrn.Count - 1
                b = CkCompTPrn(i)
                sqlx = "SELECT * FROM Nominas WHERE FechaNm=@FechaNm AND pID=@pID"
                Dim appdb As New MySqlConnection(ConnString)
                Dim appcommand As MySqlCommand = appdb.CreateCommand
                appcommand.CommandText = sqlx
                appcommand.Parameters.AddWithValue("@FechaNm", valor8)
                appcommand.Parameters.AddWithValue("@pID", b)
                appdb.Open()
                Dim appr As MySqlDataReader = appcommand.ExecuteReader()
                If appr.Read Then
                    ' From here on, b and ib hold the row's CodigoNm instead of the list entry.
                    b = appr("CodigoNm")
                    ib = b
                    Yai = False
                    ' Cleared before each lookup so that an address left over from the previous
                    ' employee cannot be counted again.
                    valor18 = ""
                    GetContratadoDir()
                    If valor18 = "" Then
                    Else
                        valx = valx + 1
                    End If
                End If
203:            appr.Dispose()
                appdb.Close()
            Next
        Catch ex As Exception
            RenvoDor.Show(ex.Message, vbOKOnly, "Atención")
        End Try
    End Sub

    ''' <summary>
    ''' Sends each employee in CkCompTPrn their stub as a PDF. For each one it finds the Nominas row
    ''' for valor8 and resolves an address through GetContratadoDir, skipping the employee if there
    ''' is none. It then reloads the row into DatosNominaCheque, extracts the PDF template, draws
    ''' each field listed in ComprobanteConf, saves the PDF and emails the file chosen by Fv.
    ''' </summary>
    Public Sub SendEmails()

        CheckEmailAllIncluded()

        ' An answer of 90 cancels the run. It is reset to 0 so that a later call is not cancelled
        ' as well.
        If answer = 90 Then
            answer = 0
            Exit Sub
        End If

        Dim x1 As Integer = 0
        Dim x2 As Integer = 0


        PTy = 1
        MargL = 0
        MargR = 0
        MargT = 0
        MargB = 0

        with ImprimirCkComp
            .ProgressBar1.Minimum = 1
            ' valx comes from CheckEmailAllIncluded and is one more than the number of employees
            ' with an address, which matches Minimum = 1.
            .ProgressBar1.Maximum = CType(valx, Integer)
            .ProgressBar1.Step = 1
            .ProgressBar1.Visible = True
        End With

        ' AnoInUse takes the first four characters of valor8.
        AnoInUse = Microsoft.VisualBasic.Left(valor8, 4)

        Try
            For i = 0 To CkCompTPrn.Count - 1

                Dim PID As String = CkCompTPrn(i).ToString().Trim

                Dim sqlNomina As String = "SELECT * FROM Nominas WHERE FechaNm=@FechaNm AND pID=@pID"
                Dim appdb As New MySqlConnection(ConnString)
                Dim appcommand As MySqlCommand = appdb.CreateCommand
                appcommand.CommandText = sqlNomina
                appcommand.Parameters.AddWithValue("@FechaNm", valor8)
                appcommand.Parameters.AddWithValue("@pID", PID)
                appdb.Open()
                Dim appr As MySqlDataReader = appcommand.ExecuteReader()
                valor18 = ""
                Dim cod As String = ""
                If appr.Read Then
                    cod = appr("CodigoNm").ToString().Trim
                    b = cod
                    f = cod
                    GetContratadoDir()
                    ' When ck2 is unchecked, employees without an address are listed in ListBox5
                    ' and skipped. When it is checked, they are skipped without being listed. In
                    ' neither case is anything sent without an address.
                    If ImprimirCkComp.ck2.Checked = False Then
                        If valor18.Trim = "" Then
                            ImprimirCkComp.ListBox5.Items.Add(cod)
                            appr.Dispose()
                            appdb.Close()
                            ' The jump bypasses the cleanup further down, so the reader and
                            ' connection are closed here first.
                            GoTo again
                        End If
                    Else

                        If valor18.Trim = "" Then
                            appr.Dispose()
                            appdb.Close()
                            GoTo again   ' saltar empleado si requiere email pero no hay email
                        End If
                    End If
                Else
                    appr.Dispose()
                    appdb.Close()
                    GoTo again  ' saltar empleado si no existe en la nómina
                End If


                appr.Dispose()
                appdb.Close()
                ' getTransPorEmpleadoComp draws the stub from this employee's row in DatosNominaCheque.
                DatosNominaCheque = New DataTable()
                ' Re-runs the same command with the same parameters on the reopened connection.
                appdb.Open() : DatosNominaCheque.Load(appcommand.ExecuteReader()) : appdb.Close()

                FileToOpen = "NoBorrar.pdf"
                ' The template is extracted again for every employee before the PDF control is
                ' initialised.
                UnzipFile((AppDir & "AimPFiles\ImpEsp.dll"), FileToOpen)
                FileToSave = AppDir & "AimPr\" & FileToOpen

                ' An answer of 255 after UnzipFile is handled as a missing PDF template. The
                ' dialog is shown and the whole run ends, so later employees are not processed.
                If answer = 255 Then
                    MsgId = "FaltaArchivoPDF"
                    ErrMsgDialog.ShowDialog()
                    Exit Sub
                End If

                Imprimir.InitializePDFControl()

                Dim appdb10 As New MySqlConnection(ConnString)
                Dim appcommand10 As MySqlCommand = appdb10.CreateCommand
                Dim trdr10 As MySqlDataReader = Nothing
                Try
                appdb10.Open()
                appcommand10.CommandText = "SELECT * FROM ComprobanteConf"
                trdr10 = appcommand10.ExecuteReader()

                ' Each ComprobanteConf row places one field. Val returns 0 for text that is not
                ' numeric, and CType rounds to the nearest even number at .5. For example, a
                ' comTPos of "12.5" gives 12 and "abc" gives 0. x1 is added to every top position
                ' but stays 0 in this method.
                Do While trdr10.Read
                    cuy = CType(Val(trdr10("comTPos").ToString()), Integer) + x1
                    cux = CType(Val(trdr10("comLPos").ToString()), Integer)
                    f = trdr10("comNomCampo").ToString().Trim
                    ' sqlx is rebuilt with escaped literals for getTransPorEmpleadoComp, which
                    ' reads it together with cux, cuy and f.
                    sqlx = "SELECT * FROM Nominas WHERE FechaNm='" & MySqlHelper.EscapeString(valor8) & "' AND pID='" & MySqlHelper.EscapeString(PID) & "'"
                    getTransPorEmpleadoComp()

                Loop

                Finally
                ' The Finally closes the reader and connection even if a field fails. The
                ' exception still reaches the outer Catch, which ends the loop.
                If trdr10 IsNot Nothing Then trdr10.Dispose()
                appdb10.Close()
                End Try

                Imprimir.SavePDF()
                ' The bar only advances for employees that reach this point, not for skipped ones.
                ImprimirCkComp.ProgressBar1.PerformStep()

                Dim email As String = valor18.Trim
                Dim pdfFile As String = ""

                ' Fv values 0 to 3 select Comprobante1 to Comprobante4. Any other value leaves
                ' pdfFile empty, File.Exists returns False, and no email is sent.
                If Fv = 3 Then pdfFile = AppDir & "AimPr\Comprobante4.pdf"
                If Fv = 2 Then pdfFile = AppDir & "AimPr\Comprobante3.pdf"
                If Fv = 1 Then pdfFile = AppDir & "AimPr\Comprobante2.pdf"
                If Fv = 0 Then pdfFile = AppDir & "AimPr\Comprobante1.pdf"
                If File.Exists(pdfFile) = True Then SendEmailsNow(email, pdfFile)

' Target of every skip jump. Execution falls through to Next and moves on to the next employee.
again:
222:

            Next

        Catch ex As Exception
            RenvoDor.Show("Error en SendEmails: " & ex.Message, vbOKOnly, "Atención")
        End Try

    End Sub

    ''' <summary>
    ''' Forwards to AWS. The SMTP sub is not called from this module.
    ''' </summary>
    Public Sub SendEmailsNow(ByVal emailDestino As String, ByVal pdfFile As String)
        AWS(emailDestino, pdfFile)
    End Sub

    ''' <summary>
    ''' Builds an HTML message with the PDF attached and sends it through the host, port and SSL
    ''' flag in My.Settings. An invalid recipient address is logged to email_errors.log and the
    ''' method returns without sending.
    ''' </summary>
    Public Sub AWS(ByVal emailDestino As String, ByVal pdfFile As String)

        Dim emailServidor As String = "noreply@contoso.example"
        Dim mailto As System.Net.Mail.MailAddress = Nothing
        Try
            ' MailAddress throws for a null, empty or malformed address. That is how the
            ' invalid-recipient case is detected.
            mailto = New System.Net.Mail.MailAddress(emailDestino)
        Catch ex As Exception
            System.IO.File.AppendAllText(AppDir & "email_errors.log",
            System.DateTime.Now.ToString() & " - " & emailDestino & " - " & ex.Message & Environment.NewLine)
            Exit Sub
        End Try
        Dim mailMsg As New System.Net.Mail.MailMessage()

        mailMsg.To.Add(mailto)
        ' vlr(1) becomes the subject, vlr(0) the sender display name and reply-to address, and
        ' vlr(2) the message text.
        mailMsg.Subject = vlr(1)
        Dim nombreSmtp As String = vlr(0)  ' desde Variables.vlr(0)

        ' Configuración
        Try
            mailMsg.From = New System.Net.Mail.MailAddress(emailServidor, nombreSmtp)
            ' vlr(0) must also parse as an address here. If it does not, the method exits without
            ' sending or writing to the log.
            mailMsg.ReplyToList.Add(New System.Net.Mail.MailAddress(nombreSmtp)) ' email del usuario real
            mailMsg.IsBodyHtml = True
        Catch
            ' Ignorar si hay excepción
            Exit Sub
        End Try

        Dim nCredential As New System.Net.NetworkCredential("YOUR_SES_SMTP_USERNAME", "YOUR_SES_SMTP_PASSWORD")

        Try
            mailMsg.Attachments.Add(New System.Net.Mail.Attachment(pdfFile))

            ' The vlr values are concatenated into the markup without encoding.
            Dim Msg1 As String =
"<html>" &
"<body style='font-family:Segoe UI, Arial;font-size:14px;color:#222;'>" &
"<div style='padding:15px;border:1px solid #dcdcdc;border-radius:8px;max-width:700px;'>" &
"<h2 style='color:#1f4e79;margin-top:0;'>" & vlr(1) & "</h2>" &
"<p><b>Email viene de:</b> " & vlr(0) & "<br><br>" &
"<b>Mensaje:</b><br>" & vlr(2) & "</p>" &
"<hr>" &
"<div style='font-size:12px;color:gray;'>" &
"Contoso Ltd<br>" &
"contoso.example" &
"</div>" &
"</div>" &
"</body>" &
"</html>"

            mailMsg.Body = Msg1

            Dim mailClient As New System.Net.Mail.SmtpClient(My.Settings.SmtpHost, My.Settings.SmtpPort)

            mailClient.EnableSsl = My.Settings.SmtpSsl
            mailClient.UseDefaultCredentials = False
            mailClient.Credentials = nCredential

            answer = 0
            Try
                ' The Finally disposes the client whether or not Send throws. A failure is then
                ' written to the log by the outer Catch.
                mailClient.Send(mailMsg)
            Finally
                mailClient.Dispose()
            End Try

            ' Disposing the message also disposes its attachment, which releases the PDF file so
            ' it can be overwritten for the next employee.
            mailMsg.Dispose()

        Catch ex As Exception
            ' Each log line holds the current time, the recipient and the exception message.
            System.IO.File.AppendAllText(AppDir & "email_errors.log",
            System.DateTime.Now.ToString() & " - " & emailDestino & " - " & ex.Message & Environment.NewLine)
            Try
                ' Wrapped in its own Try so that a failure during disposal cannot escape after the
                ' error has been logged.
                mailMsg.Dispose()
            Catch
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Plain-text variant that uses vlr(0) directly as the From address and leaves EnableSsl unset.
    ''' Only Send failures are logged. An invalid recipient or a missing attachment file throws to
    ''' the caller.
    ''' </summary>
    Public Sub SMTP(ByVal emailDestino As String, ByVal pdfFile As String)
        ' Correos
        Dim mailto As New System.Net.Mail.MailAddress(emailDestino)

        Dim mailMsg As New System.Net.Mail.MailMessage()

        mailMsg.To.Add(mailto)
        mailMsg.Subject = vlr(1)

        ' Configuración
        Try
            mailMsg.From = New System.Net.Mail.MailAddress(vlr(0))
            mailMsg.IsBodyHtml = True
        Catch
            'Ignore if exception
            Exit Sub
        End Try

        Dim nCredential As New System.Net.NetworkCredential("YOUR_SMTP_USERNAME", "YOUR_SMTP_PASSWORD")
        mailMsg.Attachments.Add(New System.Net.Mail.Attachment(pdfFile))

        Dim sb As New System.Text.StringBuilder
        ' AppendLine adds Environment.NewLine after the vbCr, so each of these lines ends in a
        ' carriage return followed by the newline.
        sb.AppendLine(vlr(2) & vbCr)
        sb.AppendLine("CONTOSO LTD" & vbCr)
        sb.AppendLine("contoso.example")
        mailMsg.Body = sb.ToString()

        ' Configuración
        Dim mailClient As New System.Net.Mail.SmtpClient(My.Settings.SmtpHost, My.Settings.SmtpPort)
        mailClient.UseDefaultCredentials = False
        mailClient.Credentials = nCredential

        ' Send email
        Try
            answer = 0
            mailClient.Send(mailMsg)
        Catch ex As Exception
            System.IO.File.AppendAllText(AppDir & "email_errors.log",
 System.DateTime.Now.ToString() & " - " & emailDestino & " - " & ex.Message & Environment.NewLine)
        Finally
            ' Both the client and the message are disposed whether the send succeeded or failed.
            mailClient.Dispose()
            mailMsg.Dispose()
        End Try

    End Sub

End Module
