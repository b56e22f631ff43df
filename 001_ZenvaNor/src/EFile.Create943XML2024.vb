Imports System.IO
Imports MySql.Data.MySqlClient
Imports Gnostice.PDFOne
Imports Gnostice.PDFOne.PDFPrinter
Imports ConvertUtility
Imports System.Xml
Imports Newtonsoft
Imports Newtonsoft.Json
Imports System.Text.Json
Imports Newtonsoft.Json.Linq
Imports System.Net
Imports System.Net.Mail

Imports gcursor.Gestion
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Security.Cryptography
Imports System.Management
Imports Infragistics.Win.UltraWinGrid
Imports ZenvaNor.Encrypter
Imports System.Math
Imports Infragistics.Win
Imports RestSharp
Imports LarcomAndYoung.Windows.Forms.Resize
Imports System.Net.NetworkInformation
Imports System.Reflection.Emit
Imports System.Management.Instrumentation

Partial Public Module EFile


#Region "FIX 2024 ERRORES DEVUELTOS"


    ''' <summary>
    ''' Builds the whole submission file in one pass on the UI thread. Every element is written as
    ''' concatenated text rather than through an XML writer, so element order here is the order in
    ''' the file. Shared Variables fields (c, b, b1, valor, valor1, ib) are overwritten as scratch
    ''' space along the way, so callers should not rely on their earlier values afterwards.
    ''' </summary>
    Public Sub Create943XML2024(ByVal frm As Contribuciones943)

        Dim i As Int32
        Dim NomOficial As String = ""

        frm.UseWaitCursor = True
        XMLFile = "\submission.xml"
        Variables.FileToSave = ETransDir & XMLFile
        ' Any error from deleting, such as the file not existing yet, is swallowed. The
        ' StreamWriter below opens with append False, so it truncates an existing file either way.
        Try : Kill(Variables.FileToSave) : Catch : : End Try

        ' This StreamWriter constructor writes UTF-8 without a byte order mark, which agrees with
        ' the encoding named in the declaration written next.
        Dim Output1 As StreamWriter = New StreamWriter(Variables.FileToSave, False)    'Create XML File

        '--------------------------------------Inicio-----------------------------------
        Variables.c = "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "UTF-8" & Chr(34) & "?>"
        Output1.WriteLine(Variables.c)


        ' This value goes into the returnVersion attribute of the root Return element.
        Variables.ib = "2024v4.0"
        '----------------------------------RETURN------------------------------------------
        Variables.c = "<Return xmlns=" & Chr(34) & "http://www.irs.gov/efile" & Chr(34) & " returnVersion=" & Chr(34) & Variables.ib & Chr(34) & " xmlns:xsd=" & Chr(34) & "http://www.w3.org/2001/XMLSchema" & Chr(34) & " xmlns:efile=" & Chr(34) & "http://www.irs.gov/efile" & Chr(34) & ">"
        ' Declares the efile namespace as the default, so every unprefixed element written after
        ' this belongs to it.
        Output1.WriteLine(Variables.c)
        '---------------------------------------------------------------------------------
        '------------------------RETURN HEADER------------------------------------------
        Variables.c = "<ReturnHeader binaryAttachmentCnt=" & Chr(34) & "0" & Chr(34) & ">"
        ' The attachment count is always zero because this method never writes a binary
        ' attachment.
        Output1.WriteLine(Variables.c)

        Variables.c = "<ReturnTypeCd>943</ReturnTypeCd>"
        Output1.WriteLine(Variables.c)

        Dim fecha As DateTime = DateTime.UtcNow
        ' The T and Z in the pattern are not format specifiers, so they are copied literally and
        ' give the form yyyy-MM-ddTHH:mm:ssZ. The time is UTC, unlike IPDt and IPTm below, which
        ' use local time.
        Dim ReturnTs As String = fecha.ToString("yyyy-MM-ddTHH:mm:ssZ")

        Variables.c = "<ReturnTs>" & ReturnTs & "</ReturnTs>"
        Output1.WriteLine(Variables.c)

        Variables.c = "<SoftwareId>YOUR_SOFTWARE_ID</SoftwareId>"
        Output1.WriteLine(Variables.c)

        Variables.c = "<MultSoftwarePackagesUsedInd>false</MultSoftwarePackagesUsedInd>"
        Output1.WriteLine(Variables.c)

        Output1.WriteLine("<FilingSecurityInformation>")
        ' Variables.c is reused here to carry the machine's IPv4 address into IPv4AddressTxt.
        Variables.c = AimFunctions.GetIPv4Address()

        Output1.WriteLine("<IPAddress>")
        Output1.WriteLine("<IPv4AddressTxt>" & Variables.c & "</IPv4AddressTxt>")
        Output1.WriteLine("</IPAddress>")

        ' This one local date string is reused for IPDt, FederalOriginalSubmissionIdDt,
        ' TaxpayerSignatureDt and the preparer SignatureDt, so all four dates always match.
        Dim strFechaTransm As String = DateTime.Now.ToString("yyyy-MM-dd")
        Output1.WriteLine("<IPDt>" & strFechaTransm & "</IPDt>")

        Variables.c = DateTime.Now.ToString("HH:mm:ss")

        Output1.WriteLine("<IPTm>" & Variables.c & "</IPTm>")
        ' The timezone code is a fixed literal; it is not derived from the machine clock.
        Output1.WriteLine("<IPTimezoneCd>ES</IPTimezoneCd>")
        ' sbn is inserted exactly as stored, with no formatting or length check.
        Output1.WriteLine("<FederalOriginalSubmissionId>" & sbn & "</FederalOriginalSubmissionId>")
        Output1.WriteLine("<FederalOriginalSubmissionIdDt>" & strFechaTransm & "</FederalOriginalSubmissionIdDt>")
        Output1.WriteLine("<FilingLicenseTypeCd>P</FilingLicenseTypeCd>")
        Output1.WriteLine("</FilingSecurityInformation>")

        Output1.WriteLine("<TaxYr>" & Variables.AnoInUse & "</TaxYr>")

        '' 1-FILER
        Output1.WriteLine("<Filer>")
        Variables.c = FilesDef.SysDatos.sNumPatSS
        ' When FlagM is 1, the first two characters of the stored number are replaced with "00"
        ' and the next seven are kept, so "661234567" becomes "001234567". Mid is 1-based, and a
        ' shorter input simply yields fewer characters.
        If Variables.FlagM = 1 Then Variables.c = "00" & Mid(Variables.c, 3, 7)
        Output1.WriteLine("<EIN>" & Variables.c & "</EIN>")

        ' valor1 is reset first so that it stays empty when there is no business name to clean.
        Variables.valor1 = ""
        Output1.WriteLine("<BusinessName>")
        Variables.c = FilesDef.SysDatos.sNombrePat
        If Variables.c <> "" Then
            ' EFileCharRelease works on the shared Variables.c, and the name is read back from
            ' Variables.c afterwards. It runs only for a non-empty name.
            Call EFileCharRelease()
            Variables.valor1 = Variables.c
        End If
        Output1.WriteLine("<BusinessNameLine1Txt>" & Variables.c & "</BusinessNameLine1Txt>")
        Output1.WriteLine("</BusinessName>")

        ' The name control is taken from the cleaned name with every space removed, then cut to
        ' its first four characters. "LA FINCA INC" becomes "LAFINCAINC", then "LAFI". Mid does
        ' not fail on short input: "AB" stays "AB" and an empty name gives an empty element.
        Variables.c = AimFunctions.ChangeChar(Variables.c, " ", "")
        Variables.valor = Mid(Variables.c, 1, 4)

        Output1.WriteLine("<BusinessNameControlTxt>" & Variables.valor & "</BusinessNameControlTxt>")
        Output1.WriteLine("<USAddress>")

        Variables.c = Trim(FilesDef.SysDatos.sDir1P)
        If Trim(FilesDef.SysDatos.sDir2P) <> "" Then Variables.c = Variables.c & " " & Trim(FilesDef.SysDatos.sDir2P)
        Call EFileCharRelease()

        ' The cut happens after character cleaning, so the 35-character limit applies to the
        ' cleaned text. Shorter text is left untouched because Substring would throw if the length
        ' exceeded the string.
        If Variables.c.Length > 35 Then Variables.c = Variables.c.Substring(0, 35)

        Output1.WriteLine("<AddressLine1Txt>" & Variables.c & "</AddressLine1Txt>")
        Output1.WriteLine("<CityNm>" & Trim(FilesDef.SysDatos.sCiudadP) & "</CityNm>")
        ' The value written as the state abbreviation comes from sPaisP.
        Output1.WriteLine("<StateAbbreviationCd>" & FilesDef.SysDatos.sPaisP & "</StateAbbreviationCd>")
        Output1.WriteLine("<ZIPCd>" & FilesDef.SysDatos.sZipP & "</ZIPCd>")
        Output1.WriteLine("</USAddress>")
        Output1.WriteLine("</Filer>")

        ''2- ORIGINATOR GRUP --- NO APLICA COMO USUARIO

        Output1.WriteLine("<OriginatorGrp>")

        Output1.WriteLine("<EFIN>" & appSysOrg & "</EFIN>")
        Output1.WriteLine("<OriginatorTypeCd>ERO</OriginatorTypeCd>")
        Output1.WriteLine("</OriginatorGrp>")

        ''3- PRACTITIONER PIN
        Output1.WriteLine("<PractitionerPINGrp>")
        ' The same EspPPrac value is written both here as TaxpayerPIN and below as
        ' PractitionerPIN.
        Output1.WriteLine("<PINEnteredByCd>ERO</PINEnteredByCd>")
        Output1.WriteLine("<TaxpayerPIN>" & FilesDef.DatosPrep.EspPPrac & "</TaxpayerPIN>")

        ' rbF1 takes the signer from the contact-person boxes and rbF2 from the owner boxes. If
        ' neither is checked, NomOficial keeps its initial empty string and TaxpayerNm is written
        ' empty.
        If frm.rbF1.Checked = True Then NomOficial = Trim(frm.tbPerCont.Text)
        If frm.rbF2.Checked = True Then NomOficial = Trim(frm.tbDuenoRep.Text)

        Output1.WriteLine("<TaxpayerNm>" & System.Security.SecurityElement.Escape(NomOficial) & "</TaxpayerNm>")

        ' NomOficial is reused for the title. If neither option is checked, it still holds the
        ' name written just above, so that name is repeated as the Title.
        If frm.rbF1.Checked = True Then NomOficial = Trim(frm.tbPerPos.Text)
        If frm.rbF2.Checked = True Then NomOficial = Trim(frm.tbDuenoTit.Text)

        Output1.WriteLine("<Title>" & System.Security.SecurityElement.Escape(NomOficial) & "</Title>")
        Output1.WriteLine("<TaxpayerSignatureDt>" & strFechaTransm & "</TaxpayerSignatureDt>")
        Output1.WriteLine("<EFIN>" & appSysOrg & "</EFIN>")
        Output1.WriteLine("<PractitionerPIN>" & FilesDef.DatosPrep.EspPPrac & "</PractitionerPIN>")
        Output1.WriteLine("<JuratDisclosureCd>PRACTITIONER PIN</JuratDisclosureCd>")
        Output1.WriteLine("</PractitionerPINGrp>")

        ''4- CURRENT YEAR INFO
        Output1.WriteLine("<IRSResponsiblePrtyInfoCurrInd>1</IRSResponsiblePrtyInfoCurrInd>")

        ''5-PRINTING
        'No info - optional


        ''6-LOS PREPARERS INFO


        ''PREPARER INFO

        If frm.rbE2.Checked = True Then 'Out Door Preparer

            ' The whole paid-preparer group is written only when rbE2 is checked; otherwise the
            ' header goes straight to its closing tag.
            Output1.WriteLine("<PaidPreparerInformationGrp>")
            Output1.WriteLine("<PreparerPersonNm>" & System.Security.SecurityElement.Escape(Trim(FilesDef.DatosPrep.EspNom)) & "</PreparerPersonNm>")
            Output1.WriteLine("<SignatureDt>" & strFechaTransm & "</SignatureDt>")
            ' SelfEmployedInd is emitted only when EspCProp is True; there is no false form of the
            ' element.
            If FilesDef.DatosPrep.EspCProp = True Then Output1.WriteLine("<SelfEmployedInd>X</SelfEmployedInd>")
            ' A literal "P" is prefixed to the text box, so the box must hold only the digits:
            ' "01234567" becomes "P01234567".
            Output1.WriteLine("<PTIN>" & "P" & Trim(frm.tbNumPtin.Text) & "</PTIN>")
            Output1.WriteLine("<PreparerFirmEIN>" & FilesDef.DatosPrep.EspSSPatr & "</PreparerFirmEIN>") 'CM FEIN rep.bseFIRMAssocEIN

            Output1.WriteLine("<PreparerFirmName>")
            Output1.WriteLine("<BusinessNameLine1Txt>" & System.Security.SecurityElement.Escape(Trim(FilesDef.DatosPrep.EspNomPatr)) & "</BusinessNameLine1Txt>")
            Output1.WriteLine("</PreparerFirmName>")
            Output1.WriteLine("<PreparerUSAddress>")
            Output1.WriteLine("<AddressLine1Txt>" & Trim(FilesDef.DatosPrep.EspDir1) & "</AddressLine1Txt>")
            ' The second address line is omitted entirely when blank, instead of being written as
            ' an empty element.
            If Trim(FilesDef.DatosPrep.EspDir2) <> "" Then
                Output1.WriteLine("<AddressLine2Txt>" & Trim(FilesDef.DatosPrep.EspDir2) & "</AddressLine2Txt>")
            End If
            Output1.WriteLine("<CityNm>" & Trim(FilesDef.DatosPrep.EspMun) & "</CityNm>")
            Output1.WriteLine("<StateAbbreviationCd>" & Trim(FilesDef.DatosPrep.EspPais) & "</StateAbbreviationCd>")
            Output1.WriteLine("<ZIPCd>" & Trim(FilesDef.DatosPrep.EspZip) & "</ZIPCd>")
            Output1.WriteLine("</PreparerUSAddress>")

            ' The phone number goes through FormatTelClean before output, and the shared b1
            ' carries the result.
            Variables.b1 = AimFunctions.FormatTelClean(Trim(FilesDef.DatosPrep.EspTel))
            Output1.WriteLine("<PhoneNum>" & Variables.b1 & "</PhoneNum>")

            ' The email element is optional and is skipped when the trimmed value is empty.
            If Trim(FilesDef.DatosPrep.EspEmail) <> "" Then
                Output1.WriteLine("<EmailAddressTxt>" & Trim(FilesDef.DatosPrep.EspEmail) & "</EmailAddressTxt>")
            End If
            Output1.WriteLine("</PaidPreparerInformationGrp>")

        End If


        Output1.WriteLine("</ReturnHeader>")
        '--------------------------Fin HEADER------------------------------------------------

        'SE EMOEMZA CON EL RETURN DATA


        'SE EMPIEZA CON EL RETURN DATA INDEPENDIENTEMENTE C/908
        'SIEMPRE HAY DE A PARA ARRIBA
        Variables.b = 1
        ' documentCnt must match the number of documents inside ReturnData. It is 1 for IRS943
        ' alone and 2 when ck5 also causes Create943A to run below, since both decisions read the
        ' same checkbox.
        If frm.ck5.Checked = True Then Variables.b = 2


        Variables.c = "documentCnt=" & Chr(34) & Variables.b & Chr(34)
        Output1.WriteLine("<ReturnData " & Variables.c & ">")

        '-------------------------------
        '---------Empieza Forma 943----------
        '-------------------------------

        Output1.WriteLine("<IRS943 documentName=" & Chr(34) & "IRS943" & Chr(34) & " documentId=" & Chr(34) & "A" & Chr(34) & ">")

        ' The Spanish-language indicator is written unconditionally on every return from this
        ' method.
        Output1.WriteLine("<SpanishLanguageInd>X</SpanishLanguageInd>")

        If frm.ck0.Checked = True Then 'PRIOR ADDRESS
            Output1.WriteLine("<PriorAddressInd>X</PriorAddressInd>")
        End If

        If frm.ck4.Checked = True Then 'FUTURE FILING NOT REQ (Ultima)
            Output1.WriteLine("<FutureFilingNotRequiredInd>X</FutureFilingNotRequiredInd>")
        End If

        '1 NUMERO DE EMPLEADOS
        Variables.b = frm.un54.Value
        ' The employee count is written even when it is zero, unlike the amounts that follow.
        Output1.WriteLine("<EmployeeCnt>" & Variables.b & "</EmployeeCnt>")

        '2a CASH WAGES
        Variables.b = frm.un28.Value
        ' Each amount from here on is written only when Val of it is above zero. Zero, negative or
        ' non-numeric text (Val("abc") is 0) drops the element. A value of 1250.5 is written
        ' exactly as the control's value converts to text.
        If Val(Variables.b) > 0 Then
            Output1.WriteLine("<SocialSecurityTaxCashWagesAmt>" & Variables.b & "</SocialSecurityTaxCashWagesAmt>")
        End If

        '2b TAX DUE
        Variables.b = frm.un30.Value
        If Val(Variables.b) > 0 Then
            Output1.WriteLine("<SocialSecurityTaxAmt>" & Variables.b & "</SocialSecurityTaxAmt>")
        End If

        '3a CASH WAGES
        Variables.b = frm.un31.Value
        If Val(Variables.b) > 0 Then
            Output1.WriteLine("<MedicareTaxCashWagesAmt>" & Variables.b & "</MedicareTaxCashWagesAmt>")
        End If

        '3b WITHHELD
        Variables.b = frm.un33.Value
        If Val(Variables.b) > 0 Then
            Output1.WriteLine("<MedicareTaxWithheldAmt>" & Variables.b & "</MedicareTaxWithheldAmt>")
        End If

        '54a TOTAL WAG + ADDL
        Variables.b = frm.un55.Value
        If Val(Variables.b) > 0 Then
            Output1.WriteLine("<TotMedcrTaxCashWagesAddnlWhAmt>" & Variables.b & "</TotMedcrTaxCashWagesAddnlWhAmt>")
        End If

        '5a ADDL WITHH
        Variables.b = frm.un57.Value
        If Val(Variables.b) > 0 Then
            Output1.WriteLine("<AddnlMedicareTaxWithholdingAmt>" & Variables.b & "</AddnlMedicareTaxWithholdingAmt>")
        End If

        '6 FEDERAL WITH.
        Variables.b = "0"
        ' Federal income tax withheld is always written as "0", whatever the form holds.
        Output1.WriteLine("<FederalIncomeTaxWithheldAmt>" & Variables.b & "</FederalIncomeTaxWithheldAmt>")


        '6 TOTAL TAXES BEFORE ADJ.
        Variables.b = frm.un34.Value
        If Val(Variables.b) > 0 Then
            Output1.WriteLine("<TotalTaxBeforeAdjustmentAmt>" & Variables.b & "</TotalTaxBeforeAdjustmentAmt>")
        End If

        '7 CURRENT YEAR ADJ.
        Variables.b = frm.un35.Value
        If Val(Variables.b) <> 0 Then
            Output1.WriteLine("<CurrentYearAdjustmentAmt>" & Variables.b & "</CurrentYearAdjustmentAmt>")
        End If



        '8 TOTAL AFTER ADJ
        Variables.b = frm.un36.Value
        If Val(Variables.b) > 0 Then
            Output1.WriteLine("<TotalTaxAfterAdjustmentAmt>" & Variables.b & "</TotalTaxAfterAdjustmentAmt>")
        End If

        '9a CREDITS
        Variables.b = 0
        ' The payroll tax credit is always written as 0.
        Output1.WriteLine("<PayrollTaxCreditAmt>" & Variables.b & "</PayrollTaxCreditAmt>")

        '9b ADDL WH
        Variables.b = frm.un65.Value
        ' The value of un65 is what goes into TotalTaxAmt.
        If Val(Variables.b) > 0 Then
            Output1.WriteLine("<TotalTaxAmt>" & Variables.b & "</TotalTaxAmt>")
        End If

        '10 TOTAL DEPOSIT
        Variables.b = frm.un37.Value
        If Val(Variables.b) > 0 Then
            Output1.WriteLine("<TotalTaxDepositAmt>" & Variables.b & "</TotalTaxDepositAmt>")
        End If


        ''BALANCE OR OVERPAYMENT
        Variables.b = frm.un38.Value 'BALANCE

        ' Balance due and overpayment are exclusive. The overpayment is looked at only when the
        ' balance is not positive; with a balance of 0 and un39 at 150, an OverpaymentGrp holding
        ' 150 is written.
        If Val(Variables.b) > 0 Then
            Output1.WriteLine("<BalanceDueAmt>" & Variables.b & "</BalanceDueAmt>")
        Else
            Variables.b = frm.un39.Value 'OVERPAYMENT
            If Val(Variables.b) > 0 Then
                Output1.WriteLine("<OverpaymentGrp>")
                Output1.WriteLine("<OverpaidAmt>" & Variables.b & "</OverpaidAmt>")
                ' rbA1 asks to apply the overpayment to the next return, and rbA2 asks for a
                ' refund. If neither is checked, the group carries only the amount.
                If frm.rbA1.Checked = True Then
                    Output1.WriteLine("<ApplyOverpaymentNextReturnInd>X</ApplyOverpaymentNextReturnInd>")
                End If
                If frm.rbA2.Checked = True Then
                    Output1.WriteLine("<RefundOverpaymentInd>X</RefundOverpaymentInd>")
                End If

                Output1.WriteLine("</OverpaymentGrp>")
            End If

        End If

        'SEMANA 1300

        i = 1400

        'SINO LLAG A 2500 DOLARES NO LLENA EL 943A Y LO MANDA A LA LINEA 1500
        If frm.un34.Value < 2500 Then
        Else

            ' This block runs only when un34 is at least 2500, so a total of 2499.99 writes
            ' neither depositor indicator nor any monthly lines. When ck5 is checked, the
            ' semiweekly indicator points at documentId "B", which the document written by
            ' Create943A is expected to carry.
            If frm.ck5.Checked = True Then 'COMPLETA 943A (ombligo)
                Output1.WriteLine("<SemiweeklyScheduleDepositorInd referenceDocumentId=" & Chr(34) & "B" & Chr(34) & ">X</SemiweeklyScheduleDepositorInd>")
            End If


            ' The monthly schedule is the other branch of ck5. Each month's group is emitted only
            ' for a positive liability, so months with no liability simply do not appear.
            If frm.ck5.Checked = False Then 'NO LLENA 943A (MONTHLY)

                Output1.WriteLine("<MonthlyScheduleDepositorInd>X</MonthlyScheduleDepositorInd>")
                '11 JANUARY
                Variables.b = frm.un41.Value
                If Val(Variables.b) > 0 Then
                    Output1.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                    Output1.WriteLine("<MonthCd>JANUARY</MonthCd>")
                    Output1.WriteLine("<TaxLiabilityAmt>" & Variables.b & "</TaxLiabilityAmt>")
                    Output1.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                End If

                '11 FEBRUARY
                Variables.b = frm.un42.Value
                If Val(Variables.b) > 0 Then
                    Output1.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                    Output1.WriteLine("<MonthCd>FEBRUARY</MonthCd>")
                    Output1.WriteLine("<TaxLiabilityAmt>" & Variables.b & "</TaxLiabilityAmt>")
                    Output1.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                End If

                '11 MARCH
                Variables.b = frm.un43.Value
                If Val(Variables.b) > 0 Then
                    Output1.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                    Output1.WriteLine("<MonthCd>MARCH</MonthCd>")
                    Output1.WriteLine("<TaxLiabilityAmt>" & Variables.b & "</TaxLiabilityAmt>")
                    Output1.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                End If

                '11 APRIL
                Variables.b = frm.un44.Value
                If Val(Variables.b) > 0 Then
                    Output1.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                    Output1.WriteLine("<MonthCd>APRIL</MonthCd>")
                    Output1.WriteLine("<TaxLiabilityAmt>" & Variables.b & "</TaxLiabilityAmt>")
                    Output1.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                End If

                '11 MAY
                Variables.b = frm.un45.Value
                If Val(Variables.b) > 0 Then
                    Output1.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                    Output1.WriteLine("<MonthCd>MAY</MonthCd>")
                    Output1.WriteLine("<TaxLiabilityAmt>" & Variables.b & "</TaxLiabilityAmt>")
                    Output1.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                End If

                '11 JUNE
                Variables.b = frm.un46.Value
                If Val(Variables.b) > 0 Then
                    Output1.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                    Output1.WriteLine("<MonthCd>JUNE</MonthCd>")
                    Output1.WriteLine("<TaxLiabilityAmt>" & Variables.b & "</TaxLiabilityAmt>")
                    Output1.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                End If

                '11 JULY
                Variables.b = frm.un47.Value
                If Val(Variables.b) > 0 Then
                    Output1.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                    Output1.WriteLine("<MonthCd>JULY</MonthCd>")
                    Output1.WriteLine("<TaxLiabilityAmt>" & Variables.b & "</TaxLiabilityAmt>")
                    Output1.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                End If

                '11 AUGUST
                Variables.b = frm.un48.Value
                If Val(Variables.b) > 0 Then
                    Output1.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                    Output1.WriteLine("<MonthCd>AUGUST</MonthCd>")
                    Output1.WriteLine("<TaxLiabilityAmt>" & Variables.b & "</TaxLiabilityAmt>")
                    Output1.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                End If

                '11 SEPTEMBER
                Variables.b = frm.un49.Value
                If Val(Variables.b) > 0 Then
                    Output1.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                    Output1.WriteLine("<MonthCd>SEPTEMBER</MonthCd>")
                    Output1.WriteLine("<TaxLiabilityAmt>" & Variables.b & "</TaxLiabilityAmt>")
                    Output1.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                End If

                '11 OCTOBER
                Variables.b = frm.un50.Value
                If Val(Variables.b) > 0 Then
                    Output1.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                    Output1.WriteLine("<MonthCd>OCTOBER</MonthCd>")
                    Output1.WriteLine("<TaxLiabilityAmt>" & Variables.b & "</TaxLiabilityAmt>")
                    Output1.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                End If

                '11 NOVEMBER
                Variables.b = frm.un51.Value
                If Val(Variables.b) > 0 Then
                    Output1.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                    Output1.WriteLine("<MonthCd>NOVEMBER</MonthCd>")
                    Output1.WriteLine("<TaxLiabilityAmt>" & Variables.b & "</TaxLiabilityAmt>")
                    Output1.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                End If

                '11 DECEMBER
                Variables.b = frm.un52.Value
                If Val(Variables.b) > 0 Then
                    Output1.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                    Output1.WriteLine("<MonthCd>DECEMBER</MonthCd>")
                    Output1.WriteLine("<TaxLiabilityAmt>" & Variables.b & "</TaxLiabilityAmt>")
                    Output1.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                End If

                '11 TOTAL TOTAL
                Variables.b = frm.un53.Value
                ' The total liability is written even when it is zero, unlike the monthly lines
                ' above it.
                Output1.WriteLine("<TotalTaxLiabilityAmt>" & Variables.b & "</TotalTaxLiabilityAmt>")
            End If

        End If

        i = 1500
        '*********************************************************************
        '********************************=-----------------******************
        '********************************|FIN FORMA---------|******************
        '********************************=----------------*******************

        Output1.WriteLine("</IRS943>")
        ' The writer must be closed here, before Create943A and the final append open the same
        ' path. Otherwise the file stays locked and buffered text could land after theirs.
        Output1.Close()


        '-------------------------------
        '---------Empieza Forma 943A----------
        '-------------------------------

        If frm.ck5.Checked = True Then 'COMPLETA 943A
            ' By now the file holds the header and the closed IRS943 element, but ReturnData and
            ' Return are still open.
            Call Create943A(frm)

        End If


        'EN ESTE PUNTO ABRE EN EL XML PARA SEGUIR CAPTURANDO INFO ASTA EL </Return>
        Dim FileC1 As StreamWriter = File.AppendText(Variables.FileToSave)
        ' The closing tags are appended last so that anything Create943A added falls inside
        ' ReturnData.
        FileC1.WriteLine("</ReturnData>")
        FileC1.WriteLine("</Return>")
        FileC1.Close()

        frm.LabelEspera4.ForeColor = Color.Red
        frm.LabelEspera4.Text() = "Completado"
        ' Refresh repaints the form immediately, so the red "Completado" label shows even though
        ' the method runs on the UI thread.
        frm.Refresh()


    End Sub


#End Region


End Module
