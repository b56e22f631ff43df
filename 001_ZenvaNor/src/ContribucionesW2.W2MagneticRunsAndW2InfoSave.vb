Imports MySqlConnector
Imports System.Security.Cryptography
Imports Infragistics.Win.UltraWinSchedule
Imports Gnostice.PDFOne
Imports Ionic.Zip
Imports RestSharp
Imports System.Net.Http
Imports Infragistics.Win.UltraWinGrid
Imports System.Runtime.ConstrainedExecution
Imports System.Runtime.InteropServices
Imports System.Text.Encoding
Imports Gnostice.PDFOne.PDFWrite
Imports System.Net.Mail
Imports System.Net.Security

Partial Public Class ContribucionesW2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the submission file with the 2017 routines: Part1 runs only when AnoInUse is above
    ''' 2016, then each grid row goes through SetCadaEmpleado2017W2, and Final2017 runs after the
    ''' last row.
    ''' </summary>
    Private Sub W2MagneticoIRSCMD()

        Dim kk As Integer
        NSer = tbNumInic.Text
        ' Resets the cancel flag before the loop so that a cancellation left from an earlier run
        ' does not stop this one.
        flagg = 0
        ClearRegVar()
        ClearTotVar()

        If AnoInUse > 2016 Then
            W2MagneticoIRS2017Part1()
        End If

        ' f becomes the year followed by 1231, so rates are read as of the last day of that year.
        f = AnoInUse & "1231"
        ReadPorcientosSegunFecha()
        valy = 0
        CleanValcals()
        ' Disposes any earlier progress dialog before showing it again.
        ProcessDialog.Dispose()
        ProcessDialog.ShowProcess()
        ProcessDialog.Refresh()

        Try
            With ug3
                If .Rows.Count > -1 Then
                    Dim row As UltraGridRow
                    For Each row In .Rows
                        i2 = row.Index
                        v = .Rows(i2).Cells(0).Value
                        v1 = .Rows(i2).Cells(1).Value
                        SetCadaEmpleado2017W2()
                        ' An answer of 255 from the per-employee step stops the whole run after
                        ' naming the employee; answer is cleared so the failure does not carry
                        ' into the next operation.
                        If answer = 255 Then
                            valor = Nn & " " & Np
                            b = v
                            MsgId = "W2ErrorEmp"
                            ErrMsgDialog.ShowDialog()
                            answer = 0
                            GoTo Seguir
                        End If

                        ' DoEvents lets pending window events run, so a cancel that sets flagg to
                        ' 1 is noticed between employees and stops the run before Final2017.
                        Application.DoEvents()
                        If flagg = 1 Then
                            answer = 0
                            MsgId = "W2MagCancelado"
                            ErrMsgDialog.ShowDialog()
                            GoTo Seguir
                        End If

                        kk = 390
                    Next

                    ' Reached only when every row was processed without failure or cancellation.
                    Final2017()

                End If
            End With

        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try
' Every exit from the loop ends here, including failure, cancellation and a caught exception, so
' the file number in Fi is closed and the progress dialog is removed.
Seguir:

        kk = 410

        FileClose(Fi)

        ProcessDialog.Dispose()

    End Sub

    ''' <summary>
    ''' Joins two address lines, passes the result through ParseEspChar, truncates it to 44
    ''' characters and splits it into two 22-wide fields through TrimToSpace. For example, a
    ''' 37-character joined line puts its first 22 characters in OutDir1 and the other 15 in
    ''' OutDir2. A line of 22 or fewer characters leaves OutDir2 as 22 spaces.
    ''' </summary>
    Private Sub ParseW2Direccion(ByVal Dir1 As String, ByVal Dir2 As String, ByRef OutDir1 As String, ByRef OutDir2 As String)

        Dim Ln As String = Trim(Dir1)
        ' Dir2 is appended with one space only when it has text, and it stands alone when Dir1 is
        ' empty.
        If Trim(Dir2) <> "" Then
            If Ln <> "" Then Ln = Ln & " " & Trim(Dir2) Else Ln = Trim(Dir2)
        End If
        Ln = ParseEspChar(Ln)
        If Ln.Length > 44 Then
            Ln = Ln.Substring(0, 44)
        End If
        OutDir1 = TrimToSpace(Ln.Substring(0, Math.Min(22, Ln.Length)), 22)
        If Ln.Length > 22 Then
            OutDir2 = TrimToSpace(Ln.Substring(22), 22)
        Else
            OutDir2 = Space(22)
        End If

    End Sub

    ''' <summary>
    ''' Validates the employer form and stores it as the W2Info row for AnoInUse; any validation
    ''' failure shows a message, sets answer to 255 and writes nothing, and a database error also
    ''' sets 255.
    ''' </summary>
    Private Sub SaveW2SegSoc()

        ' b1 collects missing-field failures so they are reported together as W2FaltaInfoEnInfo;
        ' ZIP and WFID problems return at once with their own messages.
        b1 = 0
        If mNumPat.Text = "" Then b1 = 1
        If Len(mNumPat.Text) <> 9 Then b1 = 1
        If tbPin.Text = "" Then b1 = 1
        If Len(tbPin.Text) <> 8 Then b1 = 1
        If tbName.Text = "" Then b1 = 1
        If tbDir1.Text = "" Then b1 = 1
        If tbCiudad.Text = "" Then b1 = 1
        If tbPais.Text = "" Then b1 = 1
        If mZipcode.Text = "" Then b1 = 1
        ' The ZIP code must be 5 or 9 characters long, so an empty ZIP ends here with the ZIP
        ' message rather than the general one.
        If Len(mZipcode.Text) <> 9 And Len(mZipcode.Text) <> 5 Then
            b1 = 1
            MsgId = "W2ZipIncompleto"
            ErrMsgDialog.ShowDialog()
            answer = 255
            Exit Sub
        End If
        If tbPers.Text = "" Then b1 = 1
        If tbEmail.Text = "" Then b1 = 1
        If mPerTel.Text = "" Then b1 = 1
        ' WFID is required when ck2 is checked, and when present it must be exactly 6 characters
        ' after trimming.
        If ck2.Checked = True And tbWFID.Text = "" Then
            MsgId = "W2WFID"
            ErrMsgDialog.ShowDialog()
            answer = 255
            Exit Sub
        Else
            If Trim(tbWFID.Text) <> "" And Len(Trim(tbWFID.Text)) <> 6 Then
                b1 = 1
                MsgId = "W2WFID"
                ErrMsgDialog.ShowDialog()
                answer = 255
                Exit Sub
            End If
        End If
        ' Options 2 to 4 require the agent number field to be exactly 9 characters long.
        If rb02.Checked = True Or rb03.Checked = True Or rb04.Checked = True Then
            If Len(mEinAgente.Text) <> 9 Then b1 = 1
        End If
        If b1 = 1 Then
            MsgId = "W2FaltaInfoEnInfo"
            ErrMsgDialog.ShowDialog()
            answer = 255
            Exit Sub
        End If

        Dim Dom1 As String = ParseEspChar(Trim(tbDir1.Text))
        Dim Dom2 As String = ParseEspChar(Trim(tbDir2.Text))
        ' Long addresses are redistributed: both lines are joined, cut to 44 characters and split
        ' at 22. For example, lines of 30 and 10 characters join to 41 and become 22 and 19. Lines
        ' already within 22 are stored as typed, and unlike ParseW2Direccion the second part is
        ' not padded.
        If (Dom1.Length > 22 Or Dom2.Length > 22) Then
            b = Dom1
            If Dom2 <> "" Then
                If b <> "" Then b = b & " " & Dom2 Else b = Dom2
            End If
            If b.Length > 44 Then
                b = b.Substring(0, 44)
            End If
            Dom1 = b.Substring(0, Math.Min(22, b.Length))
            If b.Length > 22 Then
                Dom2 = b.Substring(22)
            Else
                Dom2 = ""
            End If
        End If

        ' 1 means insert and 2 means update.
        Dim ch As Byte = 1

        Database.sql = "SELECT * FROM W2Info Where Ano=@Ano"
        Dim cn As New MySqlConnection(ConnString)
        Dim cms As MySqlCommand = cn.CreateCommand
        cms.CommandText = Database.sql
        cms.Parameters.AddWithValue("@Ano", AnoInUse)
        cn.Open()
        rd = cms.ExecuteReader
        ' When no row exists for the year, Read returns False and reading rd("Ano") throws; the
        ' empty Catch keeps ch at 1 so that a new row is inserted.
        Try
            rd.Read()
            If rd("Ano") <> 0 Then ch = 2
        Catch
        End Try
        rd.Close()
        cn.Close()

        valor1 = ""
        ' Combo positions are stored one-based, so no selection (index -1) stores 0.
        valor2 = cbs2.SelectedIndex + 1
        valor3 = cbs3.SelectedIndex + 1
        ' If no radio button is checked, valor4 keeps whatever value it held before this call.
        If rb01.Checked = True Then valor4 = "1"
        If rb02.Checked = True Then valor4 = "2"
        If rb03.Checked = True Then valor4 = "3"
        If rb04.Checked = True Then valor4 = "4"

        valor5 = "0"
        If ck2.Checked = True Then valor5 = "1"

        ' The SELECT command is reused, so the @Ano parameter added above also serves the INSERT
        ' or UPDATE below.
        cms.Parameters.AddWithValue("@Nombre", tbName.Text)
        cms.Parameters.AddWithValue("@Pin", tbPin.Text)
        cms.Parameters.AddWithValue("@ACode", tbACode.Text)
        cms.Parameters.AddWithValue("@Dir1", Dom1)
        cms.Parameters.AddWithValue("@Dir2", Dom2)
        cms.Parameters.AddWithValue("@Ciudad", tbCiudad.Text)
        cms.Parameters.AddWithValue("@Pais", tbPais.Text)
        cms.Parameters.AddWithValue("@Zip", mZipcode.Text)
        cms.Parameters.AddWithValue("@TelVoz", mTelVoz.Text)
        cms.Parameters.AddWithValue("@TelExt", tbTelExt.Text)
        cms.Parameters.AddWithValue("@NumPat", mNumPat.Text)
        cms.Parameters.AddWithValue("@Pers", tbPers.Text)
        cms.Parameters.AddWithValue("@PerTel", mPerTel.Text)
        cms.Parameters.AddWithValue("@PerExt", tbPerExt.Text)
        cms.Parameters.AddWithValue("@PerFax", mPerFax.Text)
        cms.Parameters.AddWithValue("@Email", tbEmail.Text)
        cms.Parameters.AddWithValue("@EinAgente", mEinAgente.Text)
        cms.Parameters.AddWithValue("@Valor1", valor1)
        cms.Parameters.AddWithValue("@Valor2", valor2)
        cms.Parameters.AddWithValue("@Valor3", valor3)
        cms.Parameters.AddWithValue("@Valor4", valor4)
        cms.Parameters.AddWithValue("@Valor5", valor5)
        cms.Parameters.AddWithValue("@WFID", tbWFID.Text)

        If ch = 1 Then
            Try
                Database.sql = "INSERT INTO W2Info (Ano, W2NombreComp, W2PinNumber, W2AccessCode, W2Dir1, W2Dir2, W2Ciudad, W2Pais, W2ZipCode, W2TelCompania, W2Extension, W2NumSSPatronal,PersonaContacto, TelContacto, TelContactoExt, TelFaxContacto, W2EmailSS, NumPatrAgente, MetodoNotificacion, QuienPrepara, TipoPatrono, EsAgente, SometiendoNuevamente, WFID) VALUES(@Ano,@Nombre,@Pin,@ACode,@Dir1,@Dir2,@Ciudad,@Pais,@Zip,@TelVoz,@TelExt,@NumPat,@Pers,@PerTel,@PerExt,@PerFax,@Email,@EinAgente,@Valor1,@Valor2,@Valor3,@Valor4,@Valor5,@WFID)"
                cn.Open()
                cms.CommandText = Database.sql
                cms.ExecuteNonQuery()
                cn.Close()
                ch = 0
            Catch ex As Exception
                RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
                answer = 255
            End Try
        Else
            Try
                Database.sql = "UPDATE W2Info SET Ano=@Ano, W2NombreComp=@Nombre, W2PinNumber=@Pin, W2AccessCode=@ACode, W2Dir1=@Dir1, W2Dir2=@Dir2, W2Ciudad=@Ciudad, W2Pais=@Pais, W2ZipCode=@Zip, W2TelCompania=@TelVoz, W2Extension=@TelExt, W2NumSSPatronal=@NumPat, PersonaContacto=@Pers, TelContacto=@PerTel, TelContactoExt=@PerExt, TelFaxContacto=@PerFax, W2EmailSS=@Email, NumPatrAgente=@EinAgente, MetodoNotificacion=@Valor1, QuienPrepara=@Valor2, TipoPatrono=@Valor3, EsAgente=@Valor4, SometiendoNuevamente=@Valor5, WFID=@WFID WHERE Ano=@Ano"
                cn.Open()
                cms.CommandText = Database.sql
                cms.ExecuteNonQuery()
                cn.Close()
            Catch ex As Exception
                RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
                answer = 255
            End Try
        End If
        cn.Dispose()

    End Sub

    ''' <summary>
    ''' Builds the submission file with the 2026 routines. SetParaMagnetico runs first, and an
    ''' answer of 255 from it aborts before any processing. Otherwise the flow matches
    ''' W2MagneticoIRSCMD, except that Part1 always runs, valcal18 is zeroed and only the first cell
    ''' of each row is read.
    ''' </summary>
    Private Sub W2MagneticoIRS26CMD()

        Dim kk As Integer
        SetParaMagnetico()
        If answer = 255 Then
            answer = 0
            GoTo Seguir
        End If
        flagg = 0
        ClearRegVar()
        ClearTotVar()

        W2MagneticoIRS2026Part1()

        f = AnoInUse & "1231"
        ReadPorcientosSegunFecha()
        valy = 0
        CleanValcals()
        ProcessDialog.Dispose()
        valcal18 = 0
        ProcessDialog.ShowProcess()
        ProcessDialog.Refresh()

        Try
            With ug3
                If .Rows.Count > -1 Then
                    Dim row As UltraGridRow
                    For Each row In .Rows
                        i2 = row.Index
                        v = .Rows(i2).Cells(0).Value
                        SetCadaEmpleado2026W2()
                        If answer = 255 Then
                            valor = Nn & " " & Np
                            b = v
                            MsgId = "W2ErrorEmp"
                            ErrMsgDialog.ShowDialog()
                            answer = 0
                            GoTo Seguir
                        End If

                        ' Cancellation is checked after each employee, so Final2026 runs only when
                        ' every row has completed.
                        Application.DoEvents()
                        If flagg = 1 Then
                            answer = 0
                            MsgId = "W2MagCancelado"
                            ErrMsgDialog.ShowDialog()
                            GoTo Seguir
                        End If

                        kk = 390
                    Next

                    Final2026()

                End If
            End With

        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try
' The SetParaMagnetico abort also lands here, so FileClose(Fi) and the dialog disposal run on that
' path as well.
Seguir:

        kk = 410

        FileClose(Fi)

        ProcessDialog.Dispose()

    End Sub


End Class
