Imports MySqlConnector
Imports System.IO


Partial Public Class ConfigCkComp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds four pools of hidden, empty labels, one per panel. The loaders fill these by index
    ''' instead of creating controls. CkFont and ComproFont are read here, so GetFuenteCks should
    ''' run first.
    ''' </summary>
    Private Sub CreateLabelArray()
        ' The range 0 To 138 gives 139 slots per panel. A layout with more rows for one panel
        ' indexes past the end and raises an exception, which the loaders' Try blocks catch.
        For i = 0 To 138
            lbNuev(i) = New Label
            lbNuev(i).Font = CkFont
            lbNuev(i).Text = ""
            ' Tag carries the slot index, so a label raising MouseDown or GiveFeedback can be
            ' traced back to its array position.
            lbNuev(i).Tag = i
            lbNuev(i).AutoSize = True
            ' Slots stay hidden until a loader gives them text and a position, so unused slots
            ' never show on the panel.
            lbNuev(i).Visible = False
            AddHandler lbNuev(i).MouseDown, AddressOf lbNuev_MouseDown
            AddHandler lbNuev(i).GiveFeedback, AddressOf lbNuev_GiveFeedback
        Next
        ' AddRange adds the whole pool at once, so every slot is already a child of its panel
        ' before any loader moves it.
        PanelCk.Controls.AddRange(lbNuev)

        For i = 0 To 138
            lbTal1(i) = New Label
            lbTal1(i).Font = CkFont
            lbTal1(i).Text = ""
            lbTal1(i).Tag = i
            lbTal1(i).AutoSize = True
            lbTal1(i).Visible = False
            AddHandler lbTal1(i).MouseDown, AddressOf lbTal1_MouseDown
            AddHandler lbTal1(i).GiveFeedback, AddressOf lbTal1_GiveFeedback
        Next
        PanelTal1.Controls.AddRange(lbTal1)

        For i = 0 To 138
            lbTal2(i) = New Label
            lbTal2(i).Font = CkFont
            lbTal2(i).Text = ""
            lbTal2(i).Tag = i
            lbTal2(i).AutoSize = True
            lbTal2(i).Visible = False
            AddHandler lbTal2(i).MouseDown, AddressOf lbTal2_MouseDown
            AddHandler lbTal2(i).GiveFeedback, AddressOf lbTal2_GiveFeedback
        Next
        PanelTal2.Controls.AddRange(lbTal2)

        For i = 0 To 138
            lbCom(i) = New Label
            ' Voucher labels take ComproFont, unlike the other three pools, so their font can be
            ' set apart from the check font.
            lbCom(i).Font = ComproFont
            lbCom(i).Text = ""
            lbCom(i).Tag = i
            lbCom(i).AutoSize = True
            lbCom(i).Visible = False
            AddHandler lbCom(i).MouseDown, AddressOf lbCom_MouseDown
            AddHandler lbCom(i).GiveFeedback, AddressOf lbCom_GiveFeedback
        Next
        PanelCompr.Controls.AddRange(lbCom)

    End Sub
    ''' <summary>
    ''' Both fonts are currently built identically as 9-point Courier New. A fixed-width face keeps
    ''' field widths on screen proportional to their character counts.
    ''' </summary>
    Private Sub GetFuenteCks()
        CkFont = New System.Drawing.Font("Courier New", 9, System.Drawing.FontStyle.Regular)
        ComproFont = New System.Drawing.Font("Courier New", 9, System.Drawing.FontStyle.Regular)
    End Sub

    ''' <summary>
    ''' Fills ListBox2 with the voucher field names, one per line of DefComprobante.nmpr in the
    ''' application folder.
    ''' </summary>
    Private Sub LoadComprobanteCamposConf()
        Dim line As String
        ListBox2.Font = ComproFont
        FileInUse = FreeFile()
        FileTemp = AppDir & "DefComprobante.nmpr"
        ' Encoding.Default decodes the file with the system ANSI code page, so accented field
        ' names in the file are read through that page.
        Using sr As New System.IO.StreamReader(FileTemp, System.Text.Encoding.Default)
            ' Only the first line is trimmed. Trim turns a Nothing from an empty file into an
            ' empty string, so an empty file still adds one blank item before the loop ends.
            line = Trim(sr.ReadLine)
            Do While Not line Is Nothing
                ListBox2.Items.Add(line)
                line = sr.ReadLine()
            Loop
            sr.Close()
        End Using
    End Sub
    ''' <summary>
    ''' Same procedure as LoadComprobanteCamposConf, but reads DefCheques.nmpr into ListBox1 with
    ''' CkFont.
    ''' </summary>
    Private Sub LoadCKCamposConf()
        Dim line As String
        ListBox1.Font = CkFont
        FileInUse = FreeFile()
        FileTemp = AppDir & "DefCheques.nmpr"
        Using sr As New System.IO.StreamReader(FileTemp, System.Text.Encoding.Default)
            line = Trim(sr.ReadLine)
            Do While Not line Is Nothing
                ListBox1.Items.Add(line)
                line = sr.ReadLine()
            Loop
            sr.Close()
        End Using
    End Sub
    ''' <summary>
    ''' Places voucher labels from the ComprobanteConf table, one row per label, using the row's
    ''' top/left pixels and field name. Slots are filled in reader order from index 0.
    ''' </summary>
    Private Sub LoadSavedComprobante()
        i2 = 0
        Flg2 = False

        ' The connection opens and the query runs outside the Try, so failures there reach the
        ' caller, not RenvoDor.
        Dim connXp As New MySqlConnection(ConnString)
        Dim cmdComp As MySqlCommand = connXp.CreateCommand

        cmdComp.CommandText = ("SELECT * FROM ComprobanteConf")
        connXp.Open()
        Dim drCompro As MySqlDataReader = cmdComp.ExecuteReader()

        Try
            While drCompro.Read()
                lbCom(i2).Font = ComproFont
                lbCom(i2).Tag = i2
                lbCom(i2).Top = drCompro("ComTPos")
                lbCom(i2).Left = drCompro("ComLPos")
                b = drCompro("ComNomCampo")
                lbCom(i2).Text = b
                lbCom(i2).Visible = True
                i2 += 1
                Ln += 1
            End While
            drCompro.Close()
            connXp.Close()
        Catch ex As Exception
            drCompro.Close()
            connXp.Close()
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            ' After showing the message, 255 is stored in the shared answer variable for code that
            ' reads it later.
            answer = 255
        End Try

    End Sub
    ''' <summary>
    ''' Rebuilds the check and both stubs from the CkConf table. Each row goes to one panel
    ''' according to cksDondeVa, and each panel keeps its own fill index (i2, i3, i4), all starting
    ''' at 0.
    ''' </summary>
    Private Sub LoadSavedCheck()
        Dim drCheque As MySqlDataReader = Nothing

        i2 = 0
        i3 = 0
        i4 = 0
        Flg2 = False

        Dim connXp As New MySqlConnection(ConnString)

        Try
            Dim cmdComp As MySqlCommand = connXp.CreateCommand
            cmdComp.CommandText = ("SELECT * FROM CkConf")
            connXp.Open()
            drCheque = cmdComp.ExecuteReader()
            While drCheque.Read()
                ' A row named pos@ does not describe a field. Its cksTPos value of 1, 2 or 3
                ' selects rbc1, rbc2 or rbc3; any other value leaves the radio buttons as they
                ' are.
                If drCheque("cksNomCampo") = "pos@" Then
                    If drCheque("cksTPos") = "1" Then
                        rbc1.Checked = True
                    End If
                    If drCheque("cksTPos") = "2" Then
                        rbc2.Checked = True
                    End If
                    If drCheque("cksTPos") = "3" Then
                        rbc3.Checked = True
                    End If
                End If
                ' cksDondeVa 1 sends the row to the check, 2 to the first stub and 3 to the second
                ' stub. Rows with other values, including pos@ unless it carries one of these,
                ' place no label.
                If drCheque("cksDondeVa") = 1 Then
                    lbNuev(i2).Font = CkFont
                    lbNuev(i2).Top = drCheque("cksTPos")
                    lbNuev(i2).Left = drCheque("cksLPos")
                    b = drCheque("cksNomCampo")
                    ' Flg2 stays True once set, so a single named field among many empty ones is
                    ' enough.
                    If b <> "" And Flg2 = False Then
                        Flg2 = True
                    End If
                    ' The amount-in-words field is shown with a long sample sentence, so the label
                    ' takes the width that the longest written amount would need.
                    If b = "Cantidad Alfabética" Then
                        b = "Novecientos noventa y nueve mil novecientos noventa y nueve con 99/100"
                    End If
                    lbNuev(i2).Text = b
                    lbNuev(i2).Visible = True
                    lbNuev(i2).Tag = i2
                    ' i2 moves to the next free check slot. For example, after three check rows i2
                    ' is 3, and the fourth check row lands in lbNuev(3).
                    i2 += 1
                    Ln += 1
                End If
                If drCheque("cksDondeVa") = 2 Then
                    lbTal1(i3).Font = CkFont
                    lbTal1(i3).Top = drCheque("cksTPos")
                    lbTal1(i3).Left = drCheque("cksLPos")
                    b = drCheque("cksNomCampo")
                    If b <> "" And Flg2 = False Then
                        Flg2 = True
                    End If
                    If b = "Cantidad Alfabética" Then
                        b = "Novecientos noventa y nueve mil novecientos noventa y nueve con 99/100"
                    End If
                    lbTal1(i3).Text = b
                    lbTal1(i3).Visible = True
                    lbTal1(i3).Tag = i3
                    i3 += 1
                    Lm += 1
                End If
                If drCheque("cksDondeVa") = 3 Then
                    lbTal2(i4).Font = CkFont
                    lbTal2(i4).Top = drCheque("cksTPos")
                    lbTal2(i4).Left = drCheque("cksLPos")
                    b = drCheque("cksNomCampo")
                    If b <> "" And Flg2 = False Then
                        Flg2 = True
                    End If
                    If b = "Cantidad Alfabética" Then
                        b = "Novecientos noventa y nueve mil novecientos noventa y nueve con 99/100"
                    End If
                    lbTal2(i4).Text = b
                    lbTal2(i4).Visible = True
                    lbTal2(i4).Tag = i4
                    i4 += 1
                    Lz += 1
                End If
            End While
            drCheque.Close()
            connXp.Close()
        Catch ex As Exception
            If drCheque IsNot Nothing Then drCheque.Close()
            connXp.Close()
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 255
        End Try
    End Sub

    ''' <summary>
    ''' Loads the voucher layout from AimComprDef.nmpr. This file holds a sequence of CkFileS
    ''' records, and every record becomes one voucher label in file order.
    ''' </summary>
    Private Sub LoadDefaultComproConfAIM()
        FileTemp = AppDir & "AimComprDef.nmpr"
        ' The existence check comes before LimpiarPantallaComprobante, so a missing file leaves
        ' the current layout on screen and only shows the NoAimCkDefault message.
        If File.Exists(FileTemp) = False Then
            MsgId = "NoAimCkDefault"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        LimpiarPantallaComprobante()

        FileInUse = FreeFile()
        ' Binary mode with LockReadWrite blocks other opens of the file until FileClose runs.
        FileOpen(FileInUse, FileTemp, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)

        i2 = 0
        Try
            Do Until EOF(FileInUse)
                FileGet(FileInUse, CkDatos)
                lbCom(i2).Font = ComproFont
                lbCom(i2).Tag = i2
                lbCom(i2).Top = CkDatos.tPos
                lbCom(i2).Left = CkDatos.lPos
                ' Trim removes the spaces around the stored field name before it is shown.
                lbCom(i2).Text = Trim(CkDatos.nCampo)
                b = CkDatos.nCampo
                lbCom(i2).Visible = True
                i2 += 1
            Loop
            FileClose(FileInUse)
            flagas = True
        Catch ex As Exception
            FileClose(FileInUse)
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try
    End Sub
    ''' <summary>
    ''' Loads the check and stub layout from AimCkDef.nmpr. The first record stores only the
    ''' position choice; every later record is one field, routed to a panel by EnQueParte. The check
    ''' panel is shown afterwards.
    ''' </summary>
    Private Sub LoadDefaultCkConfAIM()
        FileTemp = AppDir & "AimCkDef.nmpr"
        If File.Exists(FileTemp) = False Then
            MsgId = "NoAimCkDefault"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        ' The screen is reset and the check panel shown only after the file is confirmed to exist.
        LimpiarPantallaTotal()
        PanelCk.Visible = True
        PanelTal1.Visible = False
        PanelTal2.Visible = False
        rb1.Checked = True

        i2 = 0
        i3 = 0
        i4 = 0

        FileInUse = FreeFile()
        FileOpen(FileInUse, FileTemp, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)

        Try
            ' The header record's tPos holds the position choice (1 to 3), not a coordinate.
            FileGet(FileInUse, CkDatos)
            If CkDatos.tPos = 1 Then
                rbc1.Checked = True
            End If
            If CkDatos.tPos = 2 Then
                rbc2.Checked = True
            End If
            If CkDatos.tPos = 3 Then
                rbc3.Checked = True
            End If
            Do Until EOF(FileInUse)
                FileGet(FileInUse, CkDatos)
                ' EnQueParte selects the panel the same way cksDondeVa does in LoadSavedCheck: 1
                ' is the check, 2 the first stub and 3 the second stub.
                If CkDatos.EnQueParte = 1 Then
                    lbNuev(i2).Font = CkFont
                    lbNuev(i2).Tag = i2
                    lbNuev(i2).Top = CkDatos.tPos
                    lbNuev(i2).Left = CkDatos.lPos
                    lbNuev(i2).Text = Trim(CkDatos.nCampo)
                    b = Trim(CkDatos.nCampo)
                    If b = "Cantidad Alfabética" Then
                        b = "Novecientos noventa y nueve mil novecientos noventa y nueve con 99/100"
                    End If
                    lbNuev(i2).Text = b
                    lbNuev(i2).Visible = True
                    i2 += 1
                    Ln += 1
                End If
                If CkDatos.EnQueParte = 2 Then
                    lbTal1(i3).Font = CkFont
                    lbTal1(i3).Tag = i3
                    lbTal1(i3).Top = CkDatos.tPos
                    lbTal1(i3).Left = CkDatos.lPos
                    lbTal1(i3).Text = Trim(CkDatos.nCampo)
                    b = Trim(CkDatos.nCampo)
                    If b = "Cantidad Alfabética" Then
                        b = "Novecientos noventa y nueve mil novecientos noventa y nueve con 99/100"
                    End If
                    lbTal1(i3).Text = b
                    lbTal1(i3).Visible = True
                    i3 += 1
                    Lm += 1
                End If
                If CkDatos.EnQueParte = 3 Then
                    lbTal2(i4).Font = CkFont
                    lbTal2(i4).Tag = i4
                    lbTal2(i4).Top = CkDatos.tPos
                    lbTal2(i4).Left = CkDatos.lPos
                    lbTal2(i4).Text = Trim(CkDatos.nCampo)
                    b = Trim(CkDatos.nCampo)
                    If b = "Cantidad Alfabética" Then
                        b = "Novecientos noventa y nueve mil novecientos noventa y nueve con 99/100"
                    End If
                    lbTal2(i4).Text = b
                    lbTal2(i4).Visible = True
                    i4 += 1
                    Lz += 1
                End If
            Loop
            FileClose(FileInUse)
            ' The refresh repaints the form right away with the newly placed labels.
            Me.Refresh()
            flagas = True
        Catch ex As Exception
            FileClose(FileInUse)
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the voucher layout from ComproDefault.nmpr. It uses the same record-per-label loop as
    ''' LoadDefaultComproConfAIM, but it does not check that the file exists. Because FileOpen is
    ''' outside the Try, an open failure reaches the caller.
    ''' </summary>
    Private Sub LoadDefaultComproConf()
        LimpiarPantallaComprobante()

        FileInUse = FreeFile()
        FileTemp = AppDir & "ComproDefault.nmpr"

        FileOpen(FileInUse, FileTemp, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)

        i2 = 0
        Try
            Do Until EOF(FileInUse)
                FileGet(FileInUse, CkDatos)
                lbCom(i2).Font = ComproFont
                lbCom(i2).Tag = i2
                lbCom(i2).Top = CkDatos.tPos
                lbCom(i2).Left = CkDatos.lPos
                lbCom(i2).Text = Trim(CkDatos.nCampo)
                b = CkDatos.nCampo
                lbCom(i2).Visible = True
                i2 += 1
            Loop
            FileClose(FileInUse)
            flagas = True
        Catch ex As Exception
            FileClose(FileInUse)
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try
    End Sub
End Class
