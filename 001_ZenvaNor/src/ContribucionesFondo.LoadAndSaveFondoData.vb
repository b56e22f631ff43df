Imports nsoftware.InQB.Access
Imports MySqlConnector
Imports System.Data.SqlTypes
Imports System.Linq
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports RestSharp
Imports System.Drawing
Imports Newtonsoft.Json
Imports System.Text.Json

Partial Public Class ContribucionesFondo
    Inherits System.Windows.Forms.Form

#Region "Carga de Datos"



    ''' <summary>
    ''' Loads one year's Fondo record into the form's controls and writes the controls back to that
    ''' record whenever the user leaves a field. GetFondoData reads the row whose Ano equals
    ''' AnoAUsar into roughly 140 controls. Each Leave handler first copies ComboBox1.Text into
    ''' AnoAUsar, then calls UpdateOrCreateProcess, which scans the table for that year and hands
    ''' off to FondoUpdate or FondoInsert. SetParamVariable fills the form-level array vlr in a
    ''' fixed index order (year first, then the same column order GetFondoData reads). The
    ''' form-level fields rd, AnoAUsar, vlr, noLeave and answer carry state between these methods,
    ''' so the reader must be closed before another method reuses rd.
    ''' </summary>
    Private Sub GetFondoData()

        ' A new connection is opened on each call, and the query is parameterised, so the year is
        ' sent as a value and not spliced into the SQL text.
        Dim conexion As New MySqlConnection(ConnString)
        Dim cmd As New MySqlCommand("SELECT * FROM Fondo WHERE Ano=@Ano", conexion)
        cmd.Parameters.AddWithValue("@Ano", AnoAUsar)
        conexion.Open()
        ' rd is a form-level field shared with UpdateOrCreateProcess, so it has to be closed
        ' before that method opens its own reader on it.
        rd = cmd.ExecuteReader
        Try
            ' Only the first matching row is read. If no row exists for the year, nothing is
            ' assigned and every control keeps whatever it showed before.
            If rd.Read = True Then

                ' Each assignment goes through implicit conversion. A NULL column raises an
                ' exception that jumps to the Catch, so the controls after that column keep their
                ' previous contents.
                tbFonOfic.Text = rd.Item("FonOfic")
                tbDir.Text = rd.Item("FonDir")
                tbMunP.Text = rd.Item("FonMun")
                tbPaisP.Text = rd.Item("FonPais")
                mZipP.Text = rd.Item("FonZip")
                mNumPol.Text = rd.Item("NumPoliza")
                tbTipo.Text = rd.Item("TipoPat")
                mNumCont.Text = rd.Item("NumCont")
                ' The numeric editors take the reader's object directly through Value, while text
                ' boxes and masked boxes take it through Text.
                un23.Value = rd.Item("CantPla")
                un24.Value = rd.Item("CantRem")
                tbDism01.Text = rd.Item("DismNom1")
                tbDism02.Text = rd.Item("DismNom2")
                tbDism03.Text = rd.Item("DismNom3")
                tbDism04.Text = rd.Item("DismNom4")
                tbCanV8.Text = rd.Item("CanVehi")
                tbCanC8.Text = rd.Item("CanChof")
                un25.Value = rd.Item("NomPagad")
                tbNat9.Text = rd.Item("NatNeg")


                ' Ten principal locations follow, one per column suffix 01 to 10. Each suffix maps
                ' to the matching control number: name, telephone, address, municipality, country
                ' and zip.
                tb10D01.Text = rd.Item("LocPri01")
                tb10D02.Text = rd.Item("LocPri02")
                tb10D03.Text = rd.Item("LocPri03")
                tb10D04.Text = rd.Item("LocPri04")
                tb10D05.Text = rd.Item("LocPri05")
                tb10D06.Text = rd.Item("LocPri06")
                tb10D07.Text = rd.Item("LocPri07")
                tb10D08.Text = rd.Item("LocPri08")
                tb10D09.Text = rd.Item("LocPri09")
                tb10D10.Text = rd.Item("LocPri10")
                m10Tel01.Text = rd.Item("TelPri01")
                m10Tel02.Text = rd.Item("TelPri02")
                m10Tel03.Text = rd.Item("TelPri03")
                m10Tel04.Text = rd.Item("TelPri04")
                m10Tel05.Text = rd.Item("TelPri05")
                m10Tel06.Text = rd.Item("TelPri06")
                m10Tel07.Text = rd.Item("TelPri07")
                m10Tel08.Text = rd.Item("TelPri08")
                m10Tel09.Text = rd.Item("TelPri09")
                m10Tel10.Text = rd.Item("TelPri10")
                tb10Dir01.Text = rd.Item("DirPri01")
                tb10Dir02.Text = rd.Item("DirPri02")
                tb10Dir03.Text = rd.Item("DirPri03")
                tb10Dir04.Text = rd.Item("DirPri04")
                tb10Dir05.Text = rd.Item("DirPri05")
                tb10Dir06.Text = rd.Item("DirPri06")
                tb10Dir07.Text = rd.Item("DirPri07")
                tb10Dir08.Text = rd.Item("DirPri08")
                tb10Dir09.Text = rd.Item("DirPri09")
                tb10Dir10.Text = rd.Item("DirPri10")
                tb10Mun01.Text = rd.Item("MunPri01")
                tb10Mun02.Text = rd.Item("MunPri02")
                tb10Mun03.Text = rd.Item("MunPri03")
                tb10Mun04.Text = rd.Item("MunPri04")
                tb10Mun05.Text = rd.Item("MunPri05")
                tb10Mun06.Text = rd.Item("MunPri06")
                tb10Mun07.Text = rd.Item("MunPri07")
                tb10Mun08.Text = rd.Item("MunPri08")
                tb10Mun09.Text = rd.Item("MunPri09")
                tb10Mun10.Text = rd.Item("MunPri10")
                tb10Pais01.Text = rd.Item("PaiPri01")
                tb10Pais02.Text = rd.Item("PaiPri02")
                tb10Pais03.Text = rd.Item("PaiPri03")
                tb10Pais04.Text = rd.Item("PaiPri04")
                tb10Pais05.Text = rd.Item("PaiPri05")
                tb10Pais06.Text = rd.Item("PaiPri06")
                tb10Pais07.Text = rd.Item("PaiPri07")
                tb10Pais08.Text = rd.Item("PaiPri08")
                tb10Pais09.Text = rd.Item("PaiPri09")
                tb10Pais10.Text = rd.Item("PaiPri10")
                m10Zip01.Text = rd.Item("ZipPri01")
                m10Zip02.Text = rd.Item("ZipPri02")
                m10Zip03.Text = rd.Item("ZipPri03")
                m10Zip04.Text = rd.Item("ZipPri04")
                m10Zip05.Text = rd.Item("ZipPri05")
                m10Zip06.Text = rd.Item("ZipPri06")
                m10Zip07.Text = rd.Item("ZipPri07")
                m10Zip08.Text = rd.Item("ZipPri08")
                m10Zip09.Text = rd.Item("ZipPri09")
                m10Zip10.Text = rd.Item("ZipPri10")
                ' Three groups are numbered 1 to 3, each with a location, a body and a cult text
                ' plus a numeric count in un26 to un28.
                tb11Loc01.Text = rd.Item("FinLoca1")
                tb11Loc02.Text = rd.Item("FinLoca2")
                tb11Loc03.Text = rd.Item("FinLoca3")
                tb11Cue01.Text = rd.Item("FinCuer1")
                tb11Cue02.Text = rd.Item("FinCuer2")
                tb11Cue03.Text = rd.Item("FinCuer3")
                tb11Cuc01.Text = rd.Item("FinCult1")
                tb11Cuc02.Text = rd.Item("FinCult2")
                tb11Cuc03.Text = rd.Item("FinCult3")
                un26.Value = rd.Item("FinNom1")
                un27.Value = rd.Item("FinNom2")
                un28.Value = rd.Item("FinNom3")
                ' Five officers are numbered 1 to 5, each with name, post, key and group texts
                ' plus a numeric value in un29 to un33.
                tb12Nom01.Text = rd.Item("OfiNom1")
                tb12Nom02.Text = rd.Item("OfiNom2")
                tb12Nom03.Text = rd.Item("OfiNom3")
                tb12Nom04.Text = rd.Item("OfiNom4")
                tb12Nom05.Text = rd.Item("OfiNom5")
                tb12Pues01.Text = rd.Item("OfiPue1")
                tb12Pues02.Text = rd.Item("OfiPue2")
                tb12Pues03.Text = rd.Item("OfiPue3")
                tb12Pues04.Text = rd.Item("OfiPue4")
                tb12Pues05.Text = rd.Item("OfiPue5")
                tb12Clav01.Text = rd.Item("OfiCla1")
                tb12Clav02.Text = rd.Item("OfiCla2")
                tb12Clav03.Text = rd.Item("OfiCla3")
                tb12Clav04.Text = rd.Item("OfiCla4")
                tb12Clav05.Text = rd.Item("OfiCla5")
                tb12Grup01.Text = rd.Item("OfiGru1")
                tb12Grup02.Text = rd.Item("OfiGru2")
                tb12Grup03.Text = rd.Item("OfiGru3")
                tb12Grup04.Text = rd.Item("OfiGru4")
                tb12Grup05.Text = rd.Item("OfiGru5")
                un29.Value = rd.Item("OfcNom1")
                un30.Value = rd.Item("OfcNom2")
                un31.Value = rd.Item("OfcNom3")
                un32.Value = rd.Item("OfcNom4")
                un33.Value = rd.Item("OfcNom5")

                ' Five vehicle entries follow, each with a class, a date read into a masked box as
                ' text, and an owner.
                tb13Clas01.Text = rd.Item("VenCla1")
                tb13Clas02.Text = rd.Item("VenCla2")
                tb13Clas03.Text = rd.Item("VenCla3")
                tb13Clas04.Text = rd.Item("VenCla4")
                tb13Clas05.Text = rd.Item("VenCla5")
                m13Fec01.Text = rd.Item("VenFec1")
                m13Fec02.Text = rd.Item("VenFec2")
                m13Fec03.Text = rd.Item("VenFec3")
                m13Fec04.Text = rd.Item("VenFec4")
                m13Fec05.Text = rd.Item("VenFec5")
                tb13DA01.Text = rd.Item("VenDuen1")
                tb13DA02.Text = rd.Item("VenDuen2")
                tb13DA03.Text = rd.Item("VenDuen3")
                tb13DA04.Text = rd.Item("VenDuen4")
                tb13DA05.Text = rd.Item("VenDuen5")
                ' The record-book holder block is a single set of name, address, municipality,
                ' country, zip, voice and fax columns.
                tb13Lib01.Text = rd.Item("LibroNom")
                tb13LIb02.Text = rd.Item("LibroDir")
                tb13LIb03.Text = rd.Item("LibroMun")
                tb13LIb04.Text = rd.Item("LibroPai")
                mZipLib.Text = rd.Item("LibroZip")
                mLibVoz.Text = rd.Item("LibroTel")
                mLibFax.Text = rd.Item("LibroFax")

            End If


        Catch ex As Exception
            ' The message prefix names this method so the failing step can be identified from the
            ' dialog text.
            RenvoDor.Show("GetFondoData:" & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Atención")
            ' answer is set to 92 before leaving, which records in form-level state that the load
            ' failed.
            answer = 92
            Exit Sub
        End Try

        ' The reader and connection are closed here only when the Try block finishes without an
        ' exception.
        rd.Close()
        conexion.Close()
    End Sub
#End Region

#Region "Actualización de Datos"
    ''' <summary>
    ''' tbFonOfic has its own handler because of the noLeave flag. When noLeave is True, exactly one
    ''' Leave event is consumed: the flag is reset and nothing is saved, so the next exit from this
    ''' field saves as usual.
    ''' </summary>
    Private Sub SaveDatosFondoEsp(sender As Object, e As EventArgs) Handles tbFonOfic.Leave
        If noLeave Then
            noLeave = False
            Exit Sub
        Else
            ' The year is taken from the combo box at the moment of leaving, so the save targets
            ' whatever year the combo shows then, not necessarily the year that was loaded.
            AnoAUsar = ComboBox1.Text
            UpdateOrCreateProcess()
        End If

    End Sub

    ''' <summary>
    ''' One handler serves every other editable field, so leaving any of them rewrites the whole
    ''' record for the current year, not just the field that changed.
    ''' </summary>
    Private Sub SaveDatosFondo(sender As Object, e As EventArgs) Handles tbTipo.Leave, mNumCont.Leave, mNumPol.Leave, tbCanC8.Leave, tbCanV8.Leave, tbDism01.Leave, tbDism02.Leave, tbDism03.Leave, tbDism04.Leave, tbDir.Leave, tbMunP.Leave, tbPaisP.Leave, mZipP.Leave, un23.Leave, un24.Leave, un25.Leave, tbNat9.Leave, tb10D01.Leave, tb10D02.Leave, tb10D03.Leave, tb10D04.Leave, tb10D05.Leave, tb10D06.Leave, tb10D07.Leave, tb10D08.Leave, tb10D09.Leave, tb10D10.Leave, m10Tel01.Leave, m10Tel02.Leave, m10Tel03.Leave, m10Tel04.Leave, m10Tel05.Leave, m10Tel06.Leave, m10Tel07.Leave, m10Tel08.Leave, m10Tel09.Leave, m10Tel10.Leave, tb10Dir01.Leave, tb10Dir02.Leave, tb10Dir03.Leave, tb10Dir04.Leave, tb10Dir05.Leave, tb10Dir06.Leave, tb10Dir07.Leave, tb10Dir08.Leave, tb10Dir09.Leave, tb10Dir10.Leave, tb10Mun01.Leave, tb10Mun02.Leave, tb10Mun03.Leave, tb10Mun04.Leave, tb10Mun05.Leave, tb10Mun06.Leave, tb10Mun07.Leave, tb10Mun08.Leave, tb10Mun09.Leave, tb10Mun10.Leave, tb10Pais01.Leave, tb10Pais02.Leave, tb10Pais03.Leave, tb10Pais04.Leave, tb10Pais05.Leave, tb10Pais06.Leave, tb10Pais07.Leave, tb10Pais08.Leave, tb10Pais09.Leave, tb10Pais10.Leave, m10Zip01.Leave, m10Zip02.Leave, m10Zip03.Leave, m10Zip04.Leave, m10Zip05.Leave, m10Zip06.Leave, m10Zip07.Leave, m10Zip08.Leave, m10Zip09.Leave, m10Zip10.Leave, tb11Cuc01.Leave, tb11Cuc02.Leave, tb11Cuc03.Leave, tb11Cue01.Leave, tb11Cue02.Leave, tb11Cue03.Leave, tb11Loc01.Leave, tb11Loc02.Leave, tb11Loc03.Leave, un26.Leave, un27.Leave, un28.Leave, tb12Nom01.Leave, tb12Nom02.Leave, tb12Nom03.Leave, tb12Nom04.Leave, tb12Nom05.Leave, tb12Pues01.Leave, tb12Pues02.Leave, tb12Pues03.Leave, tb12Pues04.Leave, tb12Pues05.Leave, tb12Clav01.Leave, tb12Clav02.Leave, tb12Clav03.Leave, tb12Clav04.Leave, tb12Clav05.Leave, tb12Grup01.Leave, tb12Grup02.Leave, tb12Grup03.Leave, tb12Grup04.Leave, tb12Grup05.Leave, un29.Leave, un30.Leave, un31.Leave, un32.Leave, un33.Leave, tb13Clas01.Leave, tb13Clas02.Leave, tb13Clas03.Leave, tb13Clas04.Leave, tb13Clas05.Leave, tb13Lib01.Leave, tb13LIb02.Leave, tb13LIb03.Leave, tb13LIb04.Leave, mZipLib.Leave, mLibVoz.Leave, mLibFax.Leave, m13Fec01.Leave, m13Fec02.Leave, m13Fec03.Leave, m13Fec04.Leave, m13Fec05.Leave, tb13DA01.Leave, tb13DA02.Leave, tb13DA03.Leave, tb13DA04.Leave, tb13DA05.Leave
        ' If focus is moving to ComboBox1, no save happens, so moving from a field to the year
        ' selector does not write the values on screen.
        If ActiveControl.Name = "ComboBox1" Then
            Exit Sub
        End If
        AnoAUsar = ComboBox1.Text
        UpdateOrCreateProcess()
    End Sub

    ''' <summary>
    ''' Decides between update and insert by looking for an existing row whose Ano text equals
    ''' AnoAUsar, then delegates to FondoUpdate or FondoInsert.
    ''' </summary>
    Private Sub UpdateOrCreateProcess()

        Dim conexion As New MySqlConnection(ConnString)
        ' Every row of Fondo is read and compared on the client instead of filtering by year in
        ' SQL. The scan stops at the first match.
        Dim cmd As New MySqlCommand("SELECT * FROM Fondo", conexion)
        conexion.Open()
        rd = cmd.ExecuteReader()


        Do While rd.Read
            ' Rows with a NULL Ano are skipped, so they never count as a match.
            If Not IsDBNull(rd.Item("Ano")) Then
                ' The match is exact string equality between the column's ToString and the combo
                ' text. For example, a stored 5 matches "5" but not "05", and "05" would lead to
                ' an insert.
                If rd.Item("Ano").ToString = AnoAUsar Then
                    ' The reader and connection are closed before FondoUpdate runs, because rd is
                    ' shared and must not be left open when another method uses it.
                    rd.Close()
                    conexion.Close()
                    FondoUpdate()
                    Exit Sub
                End If
            End If

        Loop

        ' This point is reached only when no row matched, so the year gets a new record through
        ' FondoInsert.
        rd.Close()
        conexion.Close()

        FondoInsert()
    End Sub

    ''' <summary>
    ''' Rebuilds vlr with one entry per Fondo column for the current year. The index order follows
    ''' the column order read in GetFondoData, with the year added at position 0.
    ''' </summary>
    Private Sub SetParamVariable()
        'We set the parameters
        ReDim vlr(137)

        ' ReDim without Preserve discards any previous contents, so every call starts from a fresh
        ' 138-slot array (indices 0 to 137) filled entirely from the controls.
        vlr(0) = AnoAUsar
        vlr(1) = tbFonOfic.Text
        vlr(2) = tbDir.Text
        vlr(3) = tbMunP.Text
        vlr(4) = tbPaisP.Text
        vlr(5) = mZipP.Text
        vlr(6) = mNumPol.Text
        vlr(7) = tbTipo.Text
        vlr(8) = mNumCont.Text
        ' Numeric editor values are stored as their Value objects, unconverted, in contrast to the
        ' text fields, which are stored as strings.
        vlr(9) = un23.Value
        vlr(10) = un24.Value
        vlr(11) = tbDism01.Text
        vlr(12) = tbDism02.Text
        vlr(13) = tbDism03.Text
        vlr(14) = tbDism04.Text
        ' A blank or whitespace-only vehicle count becomes 0. Otherwise Val parses the leading
        ' numeric part, so "12abc" gives 12, "3.5" gives 3.5 and "abc" gives 0. The driver count
        ' on the next line uses the same rule.
        vlr(15) = If(String.IsNullOrWhiteSpace(tbCanV8.Text), 0, Val(tbCanV8.Text))
        vlr(16) = If(String.IsNullOrWhiteSpace(tbCanC8.Text), 0, Val(tbCanC8.Text))
        vlr(17) = un25.Value
        vlr(18) = tbNat9.Text
        ' Indices 19 to 78 hold the ten locations in blocks of ten: names 19–28, telephones 29–38,
        ' addresses 39–48, municipalities 49–58, countries 59–68, zips 69–78.
        vlr(19) = tb10D01.Text
        vlr(20) = tb10D02.Text
        vlr(21) = tb10D03.Text
        vlr(22) = tb10D04.Text
        vlr(23) = tb10D05.Text
        vlr(24) = tb10D06.Text
        vlr(25) = tb10D07.Text
        vlr(26) = tb10D08.Text
        vlr(27) = tb10D09.Text
        vlr(28) = tb10D10.Text
        vlr(29) = m10Tel01.Text
        vlr(30) = m10Tel02.Text
        vlr(31) = m10Tel03.Text
        vlr(32) = m10Tel04.Text
        vlr(33) = m10Tel05.Text
        vlr(34) = m10Tel06.Text
        vlr(35) = m10Tel07.Text
        vlr(36) = m10Tel08.Text
        vlr(37) = m10Tel09.Text
        vlr(38) = m10Tel10.Text
        vlr(39) = tb10Dir01.Text
        vlr(40) = tb10Dir02.Text
        vlr(41) = tb10Dir03.Text
        vlr(42) = tb10Dir04.Text
        vlr(43) = tb10Dir05.Text
        vlr(44) = tb10Dir06.Text
        vlr(45) = tb10Dir07.Text
        vlr(46) = tb10Dir08.Text
        vlr(47) = tb10Dir09.Text
        vlr(48) = tb10Dir10.Text
        vlr(49) = tb10Mun01.Text
        vlr(50) = tb10Mun02.Text
        vlr(51) = tb10Mun03.Text
        vlr(52) = tb10Mun04.Text
        vlr(53) = tb10Mun05.Text
        vlr(54) = tb10Mun06.Text
        vlr(55) = tb10Mun07.Text
        vlr(56) = tb10Mun08.Text
        vlr(57) = tb10Mun09.Text
        vlr(58) = tb10Mun10.Text
        vlr(59) = tb10Pais01.Text
        vlr(60) = tb10Pais02.Text
        vlr(61) = tb10Pais03.Text
        vlr(62) = tb10Pais04.Text
        vlr(63) = tb10Pais05.Text
        vlr(64) = tb10Pais06.Text
        vlr(65) = tb10Pais07.Text
        vlr(66) = tb10Pais08.Text
        vlr(67) = tb10Pais09.Text
        vlr(68) = tb10Pais10.Text
        vlr(69) = m10Zip01.Text
        vlr(70) = m10Zip02.Text
        vlr(71) = m10Zip03.Text
        vlr(72) = m10Zip04.Text
        vlr(73) = m10Zip05.Text
        vlr(74) = m10Zip06.Text
        vlr(75) = m10Zip07.Text
        vlr(76) = m10Zip08.Text
        vlr(77) = m10Zip09.Text
        vlr(78) = m10Zip10.Text
        ' Indices 79 to 90 hold the three groups: locations 79–81, bodies 82–84, cults 85–87 and
        ' their numeric counts 88–90.
        vlr(79) = tb11Loc01.Text
        vlr(80) = tb11Loc02.Text
        vlr(81) = tb11Loc03.Text
        vlr(82) = tb11Cue01.Text
        vlr(83) = tb11Cue02.Text
        vlr(84) = tb11Cue03.Text
        vlr(85) = tb11Cuc01.Text
        vlr(86) = tb11Cuc02.Text
        vlr(87) = tb11Cuc03.Text
        vlr(88) = un26.Value
        vlr(89) = un27.Value
        vlr(90) = un28.Value
        ' Indices 91 to 115 hold the five officers: names 91–95, posts 96–100, keys 101–105,
        ' groups 106–110 and numeric values 111–115.
        vlr(91) = tb12Nom01.Text
        vlr(92) = tb12Nom02.Text
        vlr(93) = tb12Nom03.Text
        vlr(94) = tb12Nom04.Text
        vlr(95) = tb12Nom05.Text
        vlr(96) = tb12Pues01.Text
        vlr(97) = tb12Pues02.Text
        vlr(98) = tb12Pues03.Text
        vlr(99) = tb12Pues04.Text
        vlr(100) = tb12Pues05.Text
        vlr(101) = tb12Clav01.Text
        vlr(102) = tb12Clav02.Text
        vlr(103) = tb12Clav03.Text
        vlr(104) = tb12Clav04.Text
        vlr(105) = tb12Clav05.Text
        vlr(106) = tb12Grup01.Text
        vlr(107) = tb12Grup02.Text
        vlr(108) = tb12Grup03.Text
        vlr(109) = tb12Grup04.Text
        vlr(110) = tb12Grup05.Text
        vlr(111) = un29.Value
        vlr(112) = un30.Value
        vlr(113) = un31.Value
        vlr(114) = un32.Value
        vlr(115) = un33.Value
        ' Indices 116 to 130 hold the five vehicles (classes, masked date text and owners), and
        ' 131 to 137 hold the record-book holder, ending with fax at 137, the last slot of the
        ' array.
        vlr(116) = tb13Clas01.Text
        vlr(117) = tb13Clas02.Text
        vlr(118) = tb13Clas03.Text
        vlr(119) = tb13Clas04.Text
        vlr(120) = tb13Clas05.Text
        vlr(121) = m13Fec01.Text
        vlr(122) = m13Fec02.Text
        vlr(123) = m13Fec03.Text
        vlr(124) = m13Fec04.Text
        vlr(125) = m13Fec05.Text
        vlr(126) = tb13DA01.Text
        vlr(127) = tb13DA02.Text
        vlr(128) = tb13DA03.Text
        vlr(129) = tb13DA04.Text
        vlr(130) = tb13DA05.Text
        vlr(131) = tb13Lib01.Text
        vlr(132) = tb13LIb02.Text
        vlr(133) = tb13LIb03.Text
        vlr(134) = tb13LIb04.Text
        vlr(135) = mZipLib.Text
        vlr(136) = mLibVoz.Text
        vlr(137) = mLibFax.Text


    End Sub

#End Region

End Class
