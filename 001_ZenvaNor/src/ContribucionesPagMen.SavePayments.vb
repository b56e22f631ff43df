Imports MySqlConnector

Partial Public Class ContribucionesPagMen
    Inherits System.Windows.Forms.Form

#Region " Saving Section "

    ''' <summary>
    ''' Replaces the stored payment rows for the current form, year and quarter with the filled
    ''' lines on screen, all inside one transaction. It runs CheckIfDataInLine first and then saves
    ''' only while Variables.answer stays below 117. On success it clears Flg and sets answer to 0.
    ''' Any database error leaves the previous rows in place and sets answer to 117.
    ''' </summary>
    Private Sub VerificarParaSalvar()
        CheckIfDataInLine()
        ' CheckIfDataInLine runs first, and its outcome is read through Variables.answer. The
        ' catch below sets answer to 117, the same threshold tested here.
        If Variables.answer < 117 Then
            ' ReDim without Preserve creates five empty slots, indexes 0 to 4. These are the
            ' shared buffer that each line fills before SaveLineData reads it.
            ReDim Variables.vlr(4)
            Try
                ' Using closes the connection even when the rethrow from the inner Catch leaves
                ' this block.
                Using cn As New MySqlConnection(ConnString)
                    cn.Open()

                    ' The delete and every insert share this transaction. Readers therefore never
                    ' see the quarter half replaced, and a failure on any line brings back the old
                    ' rows.
                    Using tx = cn.BeginTransaction()
                        Try
                            ' -------------------------------------------------------
                            ' 1. Borrar todos los registros existentes
                            ' -------------------------------------------------------
                            Using cmdDel As New MySqlCommand(
                                "DELETE FROM PagosPlanillas WHERE Forma=@Forma AND Ano=@Ano AND Trim=@Trim", cn, tx)
                                ' These are the same three keys that SaveLineData writes into each
                                ' new row. That match is what lets a later save delete exactly the
                                ' rows this save inserts.
                                cmdDel.Parameters.AddWithValue("@Forma", Frm)
                                cmdDel.Parameters.AddWithValue("@Ano", Variables.AnoInUse)
                                cmdDel.Parameters.AddWithValue("@Trim", Trm)
                                ' The delete must run before the inserts. Reversing the order
                                ' would delete the lines just inserted, and skipping it would add
                                ' duplicates on every save.
                                cmdDel.ExecuteNonQuery()
                            End Using

                            ' -------------------------------------------------------
                            ' 2. Insertar los registros llenos (una transaccion)
                            '
                            '    Orden de Variables.vlr: MesCubre / Fecha / Banco / CkNumero / Cantidad
                            ' -------------------------------------------------------
                            If mFec01.Text <> "" Then
                                ' Every slot is rewritten for each filled line, so no value
                                ' carries over from an earlier line. vlr(1) is overwritten inside
                                ' SaveLineData with the converted date.
                                Variables.vlr(0) = cb01.Text
                                ' Trim here is the Visual Basic string function, not the Trim
                                ' column. Removing spaces first matters because SaveLineData
                                ' reformats only an exactly 8-character text.
                                Variables.vlr(1) = Trim(mFec01.Text)
                                Variables.vlr(2) = Trim(tbNB01.Text)
                                Variables.vlr(3) = Trim(tbCk01.Text)
                                ' CStr uses the current culture, so the decimal separator in the
                                ' stored amount text follows the machine's regional settings.
                                Variables.vlr(4) = CStr(un01.Value)
                                SaveLineData(cn, tx)
                            End If
                            ' Lines are checked one by one, 01 through 16. An empty line in the
                            ' middle does not stop the later lines from being saved.
                            If mFec02.Text <> "" Then
                                Variables.vlr(0) = cb02.Text
                                Variables.vlr(1) = Trim(mFec02.Text)
                                Variables.vlr(2) = Trim(tbNB02.Text)
                                Variables.vlr(3) = Trim(tbCk02.Text)
                                Variables.vlr(4) = CStr(un02.Value)
                                SaveLineData(cn, tx)
                            End If
                            If mFec03.Text <> "" Then
                                Variables.vlr(0) = cb03.Text
                                Variables.vlr(1) = Trim(mFec03.Text)
                                Variables.vlr(2) = Trim(tbNB03.Text)
                                Variables.vlr(3) = Trim(tbCk03.Text)
                                Variables.vlr(4) = CStr(un03.Value)
                                SaveLineData(cn, tx)
                            End If
                            If mFec04.Text <> "" Then
                                Variables.vlr(0) = cb04.Text
                                Variables.vlr(1) = Trim(mFec04.Text)
                                Variables.vlr(2) = Trim(tbNB04.Text)
                                Variables.vlr(3) = Trim(tbCk04.Text)
                                Variables.vlr(4) = CStr(un04.Value)
                                SaveLineData(cn, tx)
                            End If
                            If mFec05.Text <> "" Then
                                Variables.vlr(0) = cb05.Text
                                Variables.vlr(1) = Trim(mFec05.Text)
                                Variables.vlr(2) = Trim(tbNB05.Text)
                                Variables.vlr(3) = Trim(tbCk05.Text)
                                Variables.vlr(4) = CStr(un05.Value)
                                SaveLineData(cn, tx)
                            End If
                            If mFec06.Text <> "" Then
                                Variables.vlr(0) = cb06.Text
                                Variables.vlr(1) = Trim(mFec06.Text)
                                Variables.vlr(2) = Trim(tbNB06.Text)
                                Variables.vlr(3) = Trim(tbCk06.Text)
                                Variables.vlr(4) = CStr(un06.Value)
                                SaveLineData(cn, tx)
                            End If
                            If mFec07.Text <> "" Then
                                Variables.vlr(0) = cb07.Text
                                Variables.vlr(1) = Trim(mFec07.Text)
                                Variables.vlr(2) = Trim(tbNB07.Text)
                                Variables.vlr(3) = Trim(tbCk07.Text)
                                Variables.vlr(4) = CStr(un07.Value)
                                SaveLineData(cn, tx)
                            End If
                            If mFec08.Text <> "" Then
                                Variables.vlr(0) = cb08.Text
                                Variables.vlr(1) = Trim(mFec08.Text)
                                Variables.vlr(2) = Trim(tbNB08.Text)
                                Variables.vlr(3) = Trim(tbCk08.Text)
                                Variables.vlr(4) = CStr(un08.Value)
                                SaveLineData(cn, tx)
                            End If
                            If mFec09.Text <> "" Then
                                Variables.vlr(0) = cb09.Text
                                Variables.vlr(1) = Trim(mFec09.Text)
                                Variables.vlr(2) = Trim(tbNB09.Text)
                                Variables.vlr(3) = Trim(tbCk09.Text)
                                Variables.vlr(4) = CStr(un09.Value)
                                SaveLineData(cn, tx)
                            End If
                            If mFec10.Text <> "" Then
                                Variables.vlr(0) = cb10.Text
                                Variables.vlr(1) = Trim(mFec10.Text)
                                Variables.vlr(2) = Trim(tbNB10.Text)
                                Variables.vlr(3) = Trim(tbCk10.Text)
                                Variables.vlr(4) = CStr(un10.Value)
                                SaveLineData(cn, tx)
                            End If
                            If mFec11.Text <> "" Then
                                Variables.vlr(0) = cb11.Text
                                Variables.vlr(1) = Trim(mFec11.Text)
                                Variables.vlr(2) = Trim(tbNB11.Text)
                                Variables.vlr(3) = Trim(tbCk11.Text)
                                Variables.vlr(4) = CStr(un11.Value)
                                SaveLineData(cn, tx)
                            End If
                            If mFec12.Text <> "" Then
                                Variables.vlr(0) = cb12.Text
                                Variables.vlr(1) = Trim(mFec12.Text)
                                Variables.vlr(2) = Trim(tbNB12.Text)
                                Variables.vlr(3) = Trim(tbCk12.Text)
                                Variables.vlr(4) = CStr(un12.Value)
                                SaveLineData(cn, tx)
                            End If
                            If mFec13.Text <> "" Then
                                Variables.vlr(0) = cb13.Text
                                Variables.vlr(1) = Trim(mFec13.Text)
                                Variables.vlr(2) = Trim(tbNB13.Text)
                                Variables.vlr(3) = Trim(tbCk13.Text)
                                Variables.vlr(4) = CStr(un13.Value)
                                SaveLineData(cn, tx)
                            End If
                            If mFec14.Text <> "" Then
                                Variables.vlr(0) = cb14.Text
                                Variables.vlr(1) = Trim(mFec14.Text)
                                Variables.vlr(2) = Trim(tbNB14.Text)
                                Variables.vlr(3) = Trim(tbCk14.Text)
                                Variables.vlr(4) = CStr(un14.Value)
                                SaveLineData(cn, tx)
                            End If
                            If mFec15.Text <> "" Then
                                Variables.vlr(0) = cb15.Text
                                Variables.vlr(1) = Trim(mFec15.Text)
                                Variables.vlr(2) = Trim(tbNB15.Text)
                                Variables.vlr(3) = Trim(tbCk15.Text)
                                Variables.vlr(4) = CStr(un15.Value)
                                SaveLineData(cn, tx)
                            End If
                            If mFec16.Text <> "" Then
                                Variables.vlr(0) = cb16.Text
                                Variables.vlr(1) = Trim(mFec16.Text)
                                Variables.vlr(2) = Trim(tbNB16.Text)
                                Variables.vlr(3) = Trim(tbCk16.Text)
                                Variables.vlr(4) = CStr(un16.Value)
                                SaveLineData(cn, tx)
                            End If

                            ' Commit happens only after all sixteen lines have been checked and
                            ' inserted without an exception. Until then the delete is not visible
                            ' to other connections.
                            tx.Commit()
                        Catch
                            ' Rolling back undoes the delete as well as any inserts already done,
                            ' so the quarter keeps its previous rows.
                            tx.Rollback()
                            ' Rethrowing sends the error to the outer Catch, which records it in
                            ' Variables.answer instead of showing it.
                            Throw
                        End Try
                    End Using
                End Using
                ' This is reached only after the commit succeeded and both Using blocks closed
                ' without error.
                Flg = False
                Variables.answer = 0
            Catch ex As Exception
                ' The exception is discarded here. Callers learn of the failure only through
                ' answer being 117.
                Variables.answer = 117
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Removes every PagosPlanillas row for the current Forma, Ano and Trim. It runs as a single
    ''' statement without a transaction and opens its own connection. It has no Try, so a database
    ''' error reaches the caller. Zero matching rows is not an error.
    ''' </summary>
    Private Sub DeleteAllOfSayTrim()
        Using cn As New MySqlConnection(ConnString)
            cn.Open()
            Using cmdDel As New MySqlCommand(
                "DELETE FROM PagosPlanillas WHERE Forma=@Forma AND Ano=@Ano AND Trim=@Trim", cn)
                cmdDel.Parameters.AddWithValue("@Forma", Frm)
                cmdDel.Parameters.AddWithValue("@Ano", Variables.AnoInUse)
                cmdDel.Parameters.AddWithValue("@Trim", Trm)
                cmdDel.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Must be called with the connection and transaction opened by VerificarParaSalvar, after all
    ''' five vlr slots are filled. Any exception is left to escape, so the caller's Catch can roll
    ''' back the whole quarter.
    ''' </summary>
    Private Sub SaveLineData(ByVal cn As MySqlConnection, ByVal tx As MySqlTransaction)
        ' -------------------------------------------------------------------------
        ' Graba UNA fila en PagosPlanillas usando la transaccion abierta.
        ' Convierte vlr(1) con AimFunctions.FechaInvertE antes de guardar.
        '
        ' Orden de Variables.vlr: MesCubre / Fecha / Banco / CkNumero / Cantidad
        ' -------------------------------------------------------------------------
        Dim s As String = Variables.vlr(1)
        ' A text of exactly 8 characters with no slash gets slashes inserted after the 2nd and 4th
        ' characters; for example, 12345678 becomes 12/34/5678. Any other length, or text already
        ' containing a slash, passes through unchanged.
        If s.Length = 8 AndAlso Not s.Contains("/") Then
            s = s.Substring(0, 2) & "/" & s.Substring(2, 2) & "/" & s.Substring(4, 4)
        End If

        ' The buffer slot is replaced with the converted text, so the FechaPago parameter below
        ' receives FechaInvertE's result rather than the screen text.
        Variables.vlr(1) = AimFunctions.FechaInvertE(s)

        Using cmd As New MySqlCommand(
            "INSERT INTO PagosPlanillas " &
            "(Ano,Trim,Forma,MesCubre,FechaPago,Banco,CkNumero,Cantidad) " &
            "VALUES (@Ano,@Trim,@Forma,@MesCubre,@FechaPago,@Banco,@CkNumero,@Cantidad)",
            cn, tx)
            ' Ano, Trim and Forma come from the same sources as the delete filter. Every inserted
            ' row therefore belongs to the set that the next save or DeleteAllOfSayTrim will
            ' remove.
            cmd.Parameters.AddWithValue("@Ano", Variables.AnoInUse)
            cmd.Parameters.AddWithValue("@Trim", Trm)
            cmd.Parameters.AddWithValue("@Forma", Frm)
            ' All four line values are passed as strings. Any conversion to the column types
            ' happens on the database side.
            cmd.Parameters.AddWithValue("@MesCubre", Variables.vlr(0))
            cmd.Parameters.AddWithValue("@FechaPago", Variables.vlr(1))
            cmd.Parameters.AddWithValue("@Banco", Variables.vlr(2))
            cmd.Parameters.AddWithValue("@CkNumero", Variables.vlr(3))
            cmd.Parameters.AddWithValue("@Cantidad", Variables.vlr(4))
            ' One INSERT runs per filled line. If any insert fails, the exception aborts the
            ' remaining lines, and the caller rolls back the earlier ones.
            cmd.ExecuteNonQuery()
        End Using
    End Sub

#End Region

End Class
