' The rest of module Variables (ConvertUtility\Variables.vb is compiled in too): the globals only this program uses.
Partial Module Variables
    ' Scratch text and the names the reports fill before printing
    Public Cadena, texto, texto1, TextoImp, Nomdep, cr, sqlx, tmpStr As String
    Public s As Object
    Public FecC, FecT As String 'from and to dates, yyyyMMdd
    Public Fb As String 'yyyyMMdd & "1", then counted up (Empleados.TransVer)
    Public Const QQ As String = """"
    ' Counters and row indexes
    Public i, i2, i3, i4, i5, i6, y As Integer
    Public x As Long
    Public i9 As Integer 'the year, or the quarter & year (e.g. "12026") of the form in use
    Public ovL, ovT As Integer
    Public YMos, FicE, flg941, TMat, RecordVar As Integer
    Public Fv As Integer 'which pay-stub PDF (0-3: Comprobante1-4.pdf)
    Public x1 As Boolean 'print the grid with a coloured header and stripes
    ' Lists of values: vlr() is ReDim'd by its users; vls() holds the fields of a form
    Public vlr() As String
    Public vls(322) As String
    Public Fi() As Decimal 'daily liabilities of the 943-A (ReDim Fi(366))
    Public Flg(2) As Boolean
    ' Rates of the year in use (PMDat)
    Public pSE, pSP, pME, pMP, pIE, pIP, pDE, pDF, pSC As Decimal
    ' Employee record
    Public eSegSoc, eTieSer, eTelVoz, eTelExt, eTelEme As String
    Public eEmpAgr, eEmpGaM20 As Byte
    Public eForVac1, eForVac2, eForVac3, eForVac4, eForEnf1, eForEnf2, eForEnf3, eForEnf4 As String
    ' Totals per employee (T*) and for the whole report (TT*)
    Public TAhoDupT, TCubSalT, TDedFi1, TDedFi2, TDedFi3, TDes, TDesFed, TDic, TDma, TDmr, TDPlaC1, TDPlaC2 As Decimal
    Public TDsa, TDsc, TDss, TEnf, TFonReT, TMedReA, TMedReR, TotSujMa2, TotSujMR, TotSujMr2 As Decimal
    Public TPagNoT1, TPagNoT2, TPlNoCT, TSegSocA, TSegSocR, TsIcp, TsSA, TsSS, TVac As Decimal
    Public TTAhoDupT, TTCubSalT, TTDes, TTDesFed, TTDma, TTDmr, TTDsa, TTDss, TTEnf, TTMedReA, TTMedReR As Decimal
    Public TTSegSocA, TTSegSocR, TTsIcp, TTsSA, TTsSS, TTSujMa2, TTSujMr2, TTVac As Decimal
End Module
