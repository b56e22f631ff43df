Partial Public Module EFile

    ''' <summary>
    ''' Writes the quarterly return as XML in three stages. First it writes the declaration, the
    ''' ReturnHeader and the main form body, then closes the file. Next the schedule routines add
    ''' their documents to the same FileToSave. Finally the file is reopened in append mode to close
    ''' ReturnData and Return. A monthly-liability mismatch is reported by setting the shared answer
    ''' to 162 and returning early; on success LabelEspera4 shows the completed text. It relies on
    ''' shared state such as c, b, b1, valor, valor1, FileToSave, AnoInUse, DTemp, SysDatos and
    ''' DatosPrep.
    ''' </summary>
    Public Sub Create941XML2024(frm As Contribuciones941)
        Dim firmante As String = ""
        Dim fecha As String
        Dim waste1 As Integer
        frm.UseWaitCursor = True
        XMLFile = "\submission.xml"
        FileToSave = ETransDir & XMLFile
        Try
            ' Removes any earlier submission. The empty Catch ignores the error raised when no
            ' file exists yet, and the writer below opens with append False, so each run starts
            ' from an empty file.
            Kill(FileToSave)
        Catch
        End Try
        Dim myWriter As New System.IO.StreamWriter(FileToSave, False)
        c = "<?xml version=""1.0"" encoding=""UTF-8""?>"
        myWriter.WriteLine(c)

        ' Picks returnVersion from the selected quarter radio button. If none is checked, OtraVar
        ' keeps whatever value it already held.
        If frm.rbT1.Checked Then OtraVar = "2024Q1v2.0"
        If frm.rbT2.Checked Then OtraVar = "2024Q2v2.0"
        If frm.rbT3.Checked Then OtraVar = "2024Q3v2.0"
        If frm.rbT4.Checked Then OtraVar = "2024Q4v2.0"

        c = "<Return xmlns=""http://www.irs.gov/efile"" returnVersion=""" & OtraVar & """ xmlns:xsd=""http://www.w3.org/2001/XMLSchema"" xmlns:efile=""http://www.irs.gov/efile"">"
        myWriter.WriteLine(c)

        ' binaryAttachmentCnt is fixed at 0 because this method writes no binary attachments.
        c = "<ReturnHeader binaryAttachmentCnt=""0"">"
        myWriter.WriteLine(c)

        ' Tipo de Forma
        c = "<ReturnTypeCd>941</ReturnTypeCd>"
        myWriter.WriteLine(c)

        ' ReturnTs uses UTC with a Z suffix, while IPDt and IPTm below use local time, so near
        ' midnight the two dates can differ by a day.
        Dim utcTime As DateTime = DateTime.UtcNow
        ' Formatear la fecha y hora en el formato requerido (ISO 8601)
        Dim formattedDateTime As String = utcTime.ToString("yyyy-MM-ddTHH:mm:ssZ")
        c = "<ReturnTs>" & formattedDateTime & "</ReturnTs>"
        myWriter.WriteLine(c)

        c = "<SoftwareId>YOUR_SOFTWARE_ID</SoftwareId>"
        myWriter.WriteLine(c)

        c = "<MultSoftwarePackagesUsedInd>false</MultSoftwarePackagesUsedInd>"
        myWriter.WriteLine(c)

        waste1 = 156
        myWriter.WriteLine("<FilingSecurityInformation>")

        ' The IP address, date and time in this group describe the machine and the moment the file
        ' is built, not the quarter being reported.
        c = GetIPv4Address()
        myWriter.WriteLine("<IPAddress>")
        myWriter.WriteLine("<IPv4AddressTxt>" & c & "</IPv4AddressTxt>")
        myWriter.WriteLine("</IPAddress>")

        ' fecha is computed once and reused for the submission-id date, the taxpayer signature
        ' date and the preparer signature date, so all of them match.
        fecha = DateTime.Now.ToString("yyyy-MM-dd")
        myWriter.WriteLine("<IPDt>" & fecha & "</IPDt>")

        c = DateTime.Now.ToString("HH:mm:ss")
        myWriter.WriteLine("<IPTm>" & c & "</IPTm>")

        myWriter.WriteLine("<IPTimezoneCd>ES</IPTimezoneCd>")

        myWriter.WriteLine("<FederalOriginalSubmissionId>" & sbn & "</FederalOriginalSubmissionId>")
        myWriter.WriteLine("<FederalOriginalSubmissionIdDt>" & fecha & "</FederalOriginalSubmissionIdDt>")

        myWriter.WriteLine("<FilingLicenseTypeCd>P</FilingLicenseTypeCd>")

        ' One device identifier is obtained and written for both the creation device and the
        ' filing device.
        c = GetComputerInfo.GetDeviceID(c)
        myWriter.WriteLine("<AtSubmissionCreationDeviceId>" & c & "</AtSubmissionCreationDeviceId>")
        myWriter.WriteLine("<AtSubmissionFilingDeviceId>" & c & "</AtSubmissionFilingDeviceId>")

        myWriter.WriteLine("</FilingSecurityInformation>")

        ' The quarter end is built as year plus month; for example, AnoInUse 2024 with the third
        ' quarter selected gives "2024-09". b1 is reused shortly after for the PIN, so this value
        ' must be written first.
        If frm.rbT1.Checked Then b1 = "-03"
        If frm.rbT2.Checked Then b1 = "-06"
        If frm.rbT3.Checked Then b1 = "-09"
        If frm.rbT4.Checked Then b1 = "-12"
        b1 = AnoInUse & b1

        myWriter.WriteLine("<QuarterEndingDt>" & b1 & "</QuarterEndingDt>")

        myWriter.WriteLine("<Filer>")
        c = SysDatos.sNumPatSS
        ' When FlagM is 1, the first two characters are replaced by zeros and the seven characters
        ' from position 3 are kept; for example, "661234567" becomes "001234567". Any characters
        ' after the ninth are dropped.
        If FlagM = 1 Then
            c = "00" & Mid$(c, 3, 7)
        End If
        myWriter.WriteLine("<EIN>" & c & "</EIN>")

        ' Es evaluado para ver si fue sacado de la data el tipo legal
        ' de la empresa, si lo fue asume que es propietaria unica

        If SysDatos.sTipoEnt = 1 Then ' Propietario unico
            ' For a sole proprietor, the owner's name from the form becomes the business name and
            ' the company name, if present, becomes the trade name. The name control is derived
            ' only when a trade name exists; otherwise valor stays empty.
            valor1 = ""
            valor = ""
            myWriter.WriteLine("<BusinessName>")
            c = Trim(frm.tbDuenoRep.Text)
            ' EFileCharRelease takes no arguments and runs while c holds the name, so any change
            ' it makes to the shared c reaches the line written next.
            EFileCharRelease()
            valor1 = c
            myWriter.WriteLine("<BusinessNameLine1Txt>" & c & "</BusinessNameLine1Txt>")
            myWriter.WriteLine("</BusinessName>")
            ' Al menos uno de esos dos campos debe estar con info
            c = SysDatos.sNombrePat
            EFileCharRelease()
            If c <> "" Then
                myWriter.WriteLine("<TradeName>")
                myWriter.WriteLine("<BusinessNameLine1Txt>" & c & "</BusinessNameLine1Txt>")
                myWriter.WriteLine("</TradeName>")
                ' Para el Control name reemplaza el método usado por el IRS
                ParseNombrePropio2()
                ' The name control is taken from valor3 as left by ParseNombrePropio2: spaces are
                ' removed and the first four characters are kept.
                c = ChangeChar(valor3, " ", "")
                valor = Mid$(c, 1, 4)
            End If
        Else
            ' For other entity types the company name is the business name. An empty name still
            ' writes an empty BusinessNameLine1Txt element, so the group is never left without its
            ' line.
            valor1 = ""
            myWriter.WriteLine("<BusinessName>")
            c = SysDatos.sNombrePat
            If c <> "" Then
                EFileCharRelease()
                valor1 = c
                myWriter.WriteLine("<BusinessNameLine1Txt>" & c & "</BusinessNameLine1Txt>")
            Else
                myWriter.WriteLine("<BusinessNameLine1Txt></BusinessNameLine1Txt>")
            End If
            myWriter.WriteLine("</BusinessName>")
            c = SysDatos.sNombrePat
            EFileCharRelease()
            ' Para el Control name reemplaza el método usado por el IRS
            c = ChangeChar(c, " ", "")
            ' Name control: spaces are removed and the first four characters kept, so "ACME TOOLS
            ' INC" becomes "ACMETOOLSINC" and then "ACME". A name shorter than four characters is
            ' used whole.
            valor = Mid$(c, 1, 4)
        End If
        myWriter.WriteLine("<BusinessNameControlTxt>" & valor & "</BusinessNameControlTxt>")

        waste1 = 186
        myWriter.WriteLine("<USAddress>")
        c = Trim(SysDatos.sDir1P & " " & Trim(SysDatos.sDir2P))
        EFileCharRelease()
        ' The two address lines are joined with a space and cut to 35 characters. City, state and
        ' ZIP are written without trimming.
        If c.Length > 35 Then c = c.Substring(0, 35)
        myWriter.WriteLine("<AddressLine1Txt>" & c & "</AddressLine1Txt>")
        myWriter.WriteLine("<CityNm>" & SysDatos.sCiudadP & "</CityNm>")
        myWriter.WriteLine("<StateAbbreviationCd>" & SysDatos.sPaisP & "</StateAbbreviationCd>")
        myWriter.WriteLine("<ZIPCd>" & SysDatos.sZipP & "</ZIPCd>")
        myWriter.WriteLine("</USAddress>")
        myWriter.WriteLine("</Filer>")

        myWriter.WriteLine("<OriginatorGrp>")
        myWriter.WriteLine("<EFIN>" & CStr(appSysOrg) & "</EFIN>")
        myWriter.WriteLine("<OriginatorTypeCd>ERO</OriginatorTypeCd>")
        myWriter.WriteLine("</OriginatorGrp>")

        ' The form's mPerPin entry replaces the stored preparer value whenever the two differ, so
        ' the form entry wins. This one PIN is written as the taxpayer, practitioner and
        ' third-party designee PIN.
        b1 = Trim(DatosPrep.EspReg)
        If b1 <> frm.mPerPin.Text Then b1 = Trim(frm.mPerPin.Text)

        myWriter.WriteLine("<PractitionerPINGrp>")
        myWriter.WriteLine("<PINEnteredByCd>TAXPAYER</PINEnteredByCd>")
        myWriter.WriteLine("<TaxpayerPIN>" & b1 & "</TaxpayerPIN>")
        ' The signer is the contact person when rbF1 is checked or the owner when rbF2 is checked.
        ' With neither checked, both name and title are written empty.
        If frm.rbF1.Checked Then
            firmante = Trim(frm.tbPerCont.Text)
        End If
        If frm.rbF2.Checked Then
            firmante = Trim(frm.tbDuenoRep.Text)
        End If
        myWriter.WriteLine("<TaxpayerNm>" & System.Security.SecurityElement.Escape(firmante) & "</TaxpayerNm>")
        If frm.rbF1.Checked Then
            firmante = Trim(frm.tbPerPos.Text)
        End If
        If frm.rbF2.Checked Then
            firmante = Trim(frm.tbDuenoTit.Text)
        End If
        myWriter.WriteLine("<Title>" & System.Security.SecurityElement.Escape(firmante) & "</Title>")
        myWriter.WriteLine("<TaxpayerSignatureDt>" & fecha & "</TaxpayerSignatureDt>")
        myWriter.WriteLine("<EFIN>" & CStr(appSysOrg) & "</EFIN>")
        myWriter.WriteLine("<PractitionerPIN>" & b1 & "</PractitionerPIN>")
        myWriter.WriteLine("<JuratDisclosureCd>PRACTITIONER PIN</JuratDisclosureCd>")
        myWriter.WriteLine("</PractitionerPINGrp>")
        myWriter.WriteLine("<IRSResponsiblePrtyInfoCurrInd>1</IRSResponsiblePrtyInfoCurrInd>")
        ' With ck3 checked, the designee name and phone come from the contact person (rbPd1) or
        ' the owner (rbPd2). Otherwise only the "No" indicator is written.
        If frm.ck3.Checked Then
            myWriter.WriteLine("<DiscussWithThirdPartyYesGrp>")
            myWriter.WriteLine("<DiscussWithThirdPartyYesInd>X</DiscussWithThirdPartyYesInd>")
            If frm.rbPd1.Checked Then b = Trim(frm.tbPerCont.Text)
            If frm.rbPd2.Checked Then b = Trim(frm.tbDuenoRep.Text)
            myWriter.WriteLine("<ThirdPartyDesigneeNm>" & System.Security.SecurityElement.Escape(b) & "</ThirdPartyDesigneeNm>")
            If frm.rbPd1.Checked Then b = Trim(frm.mTelPCont.Text)
            If frm.rbPd2.Checked Then b = Trim(frm.mDuenoTel.Text)
            myWriter.WriteLine("<ThirdPartyDesigneePhoneNum>" & b & "</ThirdPartyDesigneePhoneNum>")
            myWriter.WriteLine("<ThirdPartyDesigneePIN>" & b1 & "</ThirdPartyDesigneePIN>")
            myWriter.WriteLine("</DiscussWithThirdPartyYesGrp>")
        Else
            myWriter.WriteLine("<DiscussWithThirdPartyNoInd>X</DiscussWithThirdPartyNoInd>")
        End If

        ' Preparer details are written only when rbE2 is selected. They come from DatosPrep,
        ' except the PTIN, which is read from the form.
        If frm.rbE2.Checked = True Then
            myWriter.WriteLine("<PaidPreparerInformationGrp>")

            myWriter.WriteLine("<PreparerPersonNm>" & System.Security.SecurityElement.Escape(Trim(DatosPrep.EspNom)) & "</PreparerPersonNm>")
            myWriter.WriteLine("<SignatureDt>" & fecha & "</SignatureDt>")

            If DatosPrep.EspCProp = True Then
                myWriter.WriteLine("<SelfEmployedInd>X</SelfEmployedInd>")
            End If

            ' A PTIN entered on the form is prefixed with "P", so "01234567" becomes "P01234567".
            ' Without one, the preparer SSN from DatosPrep is written instead.
            If Trim(frm.tbNumPtin.Text) <> "" Then
                myWriter.WriteLine("<PTIN>P" & Trim(frm.tbNumPtin.Text) & "</PTIN>")
            Else
                myWriter.WriteLine("<PreparerSSN>" & Trim(DatosPrep.EspSSPatr) & "</PreparerSSN>")
            End If

            myWriter.WriteLine("<PreparerFirmName>")
            myWriter.WriteLine("<BusinessNameLine1Txt>" & System.Security.SecurityElement.Escape(Trim(DatosPrep.EspNomPatr)) & "</BusinessNameLine1Txt>")
            myWriter.WriteLine("</PreparerFirmName>")

            myWriter.WriteLine("<PreparerUSAddress>")
            myWriter.WriteLine("<AddressLine1Txt>" & System.Security.SecurityElement.Escape(Trim(DatosPrep.EspDir1)) & "</AddressLine1Txt>")
            If Trim(DatosPrep.EspDir2) <> "" Then
                myWriter.WriteLine("<AddressLine2Txt>" & System.Security.SecurityElement.Escape(Trim(DatosPrep.EspDir2)) & "</AddressLine2Txt>")
            End If
            myWriter.WriteLine("<CityNm>" & System.Security.SecurityElement.Escape(Trim(DatosPrep.EspMun)) & "</CityNm>")
            myWriter.WriteLine("<StateAbbreviationCd>" & Trim(DatosPrep.EspPais) & "</StateAbbreviationCd>")
            myWriter.WriteLine("<ZIPCd>" & Trim(DatosPrep.EspZip) & "</ZIPCd>")
            myWriter.WriteLine("</PreparerUSAddress>")
            ' b1 now holds the phone number; the PIN is no longer needed because every header
            ' group that uses it has already been written.
            b1 = FormatTelClean(Trim(DatosPrep.EspTel))
            myWriter.WriteLine("<PhoneNum>" & b1 & "</PhoneNum>")
            If Trim(DatosPrep.EspEmail) <> "" Then
                myWriter.WriteLine("<EmailAddressTxt>" & Trim(DatosPrep.EspEmail) & "</EmailAddressTxt>")
            End If

            myWriter.WriteLine("</PaidPreparerInformationGrp>")
        End If
        myWriter.WriteLine("</ReturnHeader>")

        ' EN EFILE 941 2018 ORDENADO, PRIMERO ANEJO B, LUEGO ANEJO R Y DE ULTIMO LA SKED 
        '*********************************************************** 
        b = 1
        ' documentCnt counts the main form plus each schedule appended later; for example, a
        ' semiweekly depositor with ck7 checked gives 3. These conditions must stay the same as
        ' the ones that call the schedule routines at the end, or the count will not match the
        ' documents written.
        If frm.rbD2.Checked Then b += 1 ' AQUI SUMA EL ANEJO B 
        If frm.ck7.Checked Then b += 1 ' AQUI SUMA EL ANEJO R 
        c = "documentCnt=""" & b & """"
        myWriter.WriteLine("<ReturnData " & c & ">")

        ' *************************************************************
        ' COMIENZA EL FORMULARIO 941'2024
        ' *************************************************************
        myWriter.WriteLine("<IRS941 documentName=""IRS941"" documentId=""A"">")
        ' DTemp is a shared value set before this call and is written as the employee count as it
        ' stands.
        myWriter.WriteLine("<EmployeeCnt>" & CStr(DTemp) & "</EmployeeCnt>")

        ' *** Check at line #1 *EMPLEADOS QUE RECIBIERON PAGOS EN EL TRIMESTRE POR COMPENSACIONES

        ' *** Check at line #2a *SALARIOS, SUELDOS, PROPINAS Y OTRAS RETRIBUCIONES
        c = CStr(frm.un77.Value)
        ' Every amount below goes through NumberAddLastZero before it is written. The required
        ' totals are written even when zero, while the fraction-of-cents, sick pay and tips or
        ' group life insurance adjustments are left out when zero.
        b = NumberAddLastZero(c)
        myWriter.WriteLine("<WagesAmt>" & b & "</WagesAmt>")

        ' *** Check at line #2b *RETENCIONES FEDERALES SOBRE LA RENTA
        c = CStr(frm.un78.Value)
        b = NumberAddLastZero(c)
        myWriter.WriteLine("<FederalIncomeTaxWithheldAmt>" & b & "</FederalIncomeTaxWithheldAmt>")

        ' SOCIAL SECURITY WAGES AND TAX GROUP
        ' *** Check at line #3 *SALARIOS SUJETOS AL SEGURO SOCIAL RECIBIDOS
        '***********************************************************
        myWriter.WriteLine("<SocialSecurityWageAndTaxGrp>")
        c = CStr(frm.un18.Value)
        b = NumberAddLastZero(c)
        myWriter.WriteLine("<SocialSecurityTaxCashWagesAmt>" & b & "</SocialSecurityTaxCashWagesAmt>")

        ' *** Check at line #4 *IMPUESTO DEL SEGURO SOCIAL RETENIDO
        c = CStr(frm.un24.Value)
        b = NumberAddLastZero(c)
        myWriter.WriteLine("<SocialSecurityTaxAmt>" & b & "</SocialSecurityTaxAmt>")
        myWriter.WriteLine("</SocialSecurityWageAndTaxGrp>")

        myWriter.WriteLine("<SocialSecurityTipsAndTaxGrp>")
        ' *** Check at line #5b *SALARIO DE PROPINAS SUJETOS AL IMPUESTO
        '***********************************************************
        c = CStr(frm.un19.Value)
        b = NumberAddLastZero(c)
        myWriter.WriteLine("<TaxableSocSecTipsAmt>" & b & "</TaxableSocSecTipsAmt>")

        ' *** Check at line #5c *IMPUESTO SOBRE EL INGRESO DE PROPINAS
        '***********************************************************
        c = CStr(frm.un25.Value)
        b = NumberAddLastZero(c)
        myWriter.WriteLine("<TaxOnSocialSecurityTipsAmt>" & b & "</TaxOnSocialSecurityTipsAmt>")
        myWriter.WriteLine("</SocialSecurityTipsAndTaxGrp>")

        ' *** Check at line #5a *SALARIO SUJETOS AL IMPUESTO DE MEDICARE
        '***********************************************************
        myWriter.WriteLine("<MedicareWageTipsAndTaxGrp>")
        c = CStr(frm.un20.Value)
        b = NumberAddLastZero(c)
        myWriter.WriteLine("<TaxableMedicareWagesTipsAmt>" & b & "</TaxableMedicareWagesTipsAmt>")

        ' *** Check at line #5d *IMPUESTO DE MEDICARE
        '***********************************************************
        c = CStr(frm.un26.Value)
        b = NumberAddLastZero(c)
        myWriter.WriteLine("<TaxOnMedicareWagesTipsAmt>" & b & "</TaxOnMedicareWagesTipsAmt>")
        myWriter.WriteLine("</MedicareWageTipsAndTaxGrp>")

        ' *** Check at line #5e *COBRADO SOBRE PROPINAS SUJETOS A IMPUESTO DE MEDICARE
        '***********************************************************
        myWriter.WriteLine("<AddnlMedicareWageTipsAndTaxGrp>")
        c = CStr(frm.un37.Value)
        b = NumberAddLastZero(c)
        myWriter.WriteLine("<TxblWageTipsSubjAddnlMedcrAmt>" & b & "</TxblWageTipsSubjAddnlMedcrAmt>")

        ' *** Check at line #5f *IMPUESTO ADICIONAL DE MEDICARE RETENIDO
        '***********************************************************
        c = CStr(frm.un39.Value)
        b = NumberAddLastZero(c)
        myWriter.WriteLine("<TaxOnWageTipsSubjAddnlMedcrAmt>" & b & "</TaxOnWageTipsSubjAddnlMedcrAmt>")
        myWriter.WriteLine("</AddnlMedicareWageTipsAndTaxGrp>")

        ' *** Check at line #5f"*TOTAL IMPUESTO SOBRE SALARIOS DE SEGURO SOCIAL Y MEDICARE 
        '***********************************************************
        c = CStr(frm.un73.Value)
        b = NumberAddLastZero(c)
        myWriter.WriteLine("<TotalSSMdcrTaxAmt>" & b & "</TotalSSMdcrTaxAmt>")

        ' *** Check at line #7 *AJUSTES DE PROPINAS NO REGISTRADAS
        '***********************************************************
        c = CStr(frm.un74.Value)
        b = NumberAddLastZero(c)
        myWriter.WriteLine("<TaxOnUnreportedTips3121qAmt>" & b & "</TaxOnUnreportedTips3121qAmt>")

        ' *** Check at line #8 *IMPUESTO TOTAL ANTES DE LOS AJUSTES 
        '***********************************************************
        c = CStr(frm.un27.Value)
        b = NumberAddLastZero(c)
        myWriter.WriteLine("<TotalTaxBeforeAdjustmentAmt>" & b & "</TotalTaxBeforeAdjustmentAmt>")

        ' *** Check at line #9 * AJUSTE DE FRACCIONES DE CENTAVO
        '***********************************************************
        c = CStr(frm.un28.Value)
        b = NumberAddLastZero(c)
        ' A zero adjustment is skipped entirely rather than written as zero.
        If Val(b) = 0 Then
        Else
            myWriter.WriteLine("<CurrentQtrFractionsCentsAmt>" & b & "</CurrentQtrFractionsCentsAmt>")
        End If

        ' *** Check at line #10 * AJUSTE DE LOS PAGOS EN EL TRIMESTRE ACTUAL DE LA LICENCIA DE CUIDADO INFANTIL -----  AQUI NO APARECE
        '***********************************************************
        c = CStr(frm.un29.Value)
        b = NumberAddLastZero(c)
        If Val(b) = 0 Then
        Else
            myWriter.WriteLine("<CurrentQuarterSickPaymentAmt>" & b & "</CurrentQuarterSickPaymentAmt>")
        End If

        ' *** Check at line #11 * AJUSTE DE PROPINAS Y SEGURO GRUPAL DE VIDA
        '***********************************************************
        c = CStr(frm.un30.Value)
        b = NumberAddLastZero(c)
        If Val(b) = 0 Then
        Else
            myWriter.WriteLine("<CurrQtrTipGrpTermLifeInsAdjAmt>" & b & "</CurrQtrTipGrpTermLifeInsAdjAmt>")
        End If

        ' *** Check at line #12 * IMPUESTO TOTAL DESPUES DE LOS AJUSTES
        '***********************************************************
        c = CStr(frm.un31.Value)
        b = NumberAddLastZero(c)
        ' The after-adjustment total from un31 and the total tax from un79 are written as separate
        ' elements, and both are always present.
        myWriter.WriteLine("<TotalTaxAfterAdjustmentAmt>" & b & "</TotalTaxAfterAdjustmentAmt>")

        ' *** Check at line #12 * Y AJUSTE DEL CUADRO B 
        '***********************************************************
        c = CStr(frm.un79.Value)
        b = NumberAddLastZero(c)
        myWriter.WriteLine("<TotalTaxAmt>" & b & "</TotalTaxAmt>")

        ' *** Check at line #13 * PAGOS TOTALES POR LA OBLIGACION TRIBUTARIA DEL TRIMESTRE 
        '***********************************************************
        c = CStr(frm.un72.Value)
        b = NumberAddLastZero(c)
        ' The deposit total is written only when it is positive; a zero or negative total omits
        ' the element.
        If Val(b) > 0 Then
            myWriter.WriteLine("<TotalTaxDepositAmt>" & b & "</TotalTaxDepositAmt>")
        End If

        ' *** Check at line #14 * BALANCE SEGUN CUADRO B 
        '***********************************************************
        b = CStr(Math.Round(frm.un36.Value, 2))
        ' The balance is rounded to two decimals before formatting, so 150.126 becomes 150.13. A
        ' positive un36 means an overpayment; otherwise un35 is written as the balance due, even
        ' when it is zero.
        c = b
        b = NumberAddLastZero(c)

        If Val(b) > 0 Then
            myWriter.WriteLine("<OverpaymentGrp>")
            myWriter.WriteLine("<OverpaidAmt>" & b & "</OverpaidAmt>")
            ' If neither apply nor refund is selected, the overpayment group carries only the
            ' amount.
            If frm.rbA1.Checked = True Then
                myWriter.WriteLine("<ApplyOverpaymentNextReturnInd>X</ApplyOverpaymentNextReturnInd>")
            ElseIf frm.rbA2.Checked = True Then
                myWriter.WriteLine("<RefundOverpaymentInd>X</RefundOverpaymentInd>")
            End If
            waste1 = 102
            myWriter.WriteLine("</OverpaymentGrp>")
        Else
            b = CStr(Math.Round(frm.un35.Value, 2))
            c = b
            b = NumberAddLastZero(c)
            myWriter.WriteLine("<BalanceDueAmt>" & b & "</BalanceDueAmt>")
        End If

        ' *** A29b *MENOS DE $1,000 DE IMPUESTO 
        '***********************************************************
        waste1 = 108
        ' rbD3, rbD1 and rbD2 select the deposit schedule. Each is tested on its own, so only the
        ' checked one adds its elements.
        If frm.rbD3.Checked = True Then
            myWriter.WriteLine("<TotalTaxLessThanLimitAmtInd>X</TotalTaxLessThanLimitAmtInd>")
        End If
        If frm.rbD1.Checked Then
            ' ****************************************************************************************
            ' Aqui se pregunta x la suma del cuadro anual en forma mensualizada hay para x periodos
            ' En caso negativo da el error 
            ' ****************************************************************************************
            If frm.CuadrarMensualConLinea12() = False Then
                ' The writer is closed to release the file, but the partially written file stays
                ' on disk without its closing tags and no schedule is added.
                myWriter.Close()
                ' Codigo para identificar el error dado y sera manejado desde la forma 941v2
                answer = 162
                Exit Sub
            End If
            ' *** A29c "Usted es planilla mensual 
            '***********************************************************
            myWriter.WriteLine("<MonthlyScheduleDepositorGrp>")
            myWriter.WriteLine("<MonthlyScheduleDepositorInd>X</MonthlyScheduleDepositorInd>")
            ' uN32 
            c = CStr(frm.un32.Value)
            b = NumberAddLastZero(c)
            myWriter.WriteLine("<TaxLiabilityMonth1Amt>" & b & "</TaxLiabilityMonth1Amt>")
            ' uN33 
            c = CStr(frm.un33.Value)
            b = NumberAddLastZero(c)
            myWriter.WriteLine("<TaxLiabilityMonth2Amt>" & b & "</TaxLiabilityMonth2Amt>")
            ' uN34
            c = CStr(frm.un34.Value)
            b = NumberAddLastZero(c)
            myWriter.WriteLine("<TaxLiabilityMonth3Amt>" & b & "</TaxLiabilityMonth3Amt>")
            ' The quarter total is recomputed from the three monthly values rather than read from
            ' a field; for example, 1000.50 + 1200 + 980.25 gives 3180.75.
            c = CDec(frm.un32.Value) + CDec(frm.un33.Value) + CDec(frm.un34.Value)
            b = NumberAddLastZero(c)
            myWriter.WriteLine("<TotalQuarterTaxLiabilityAmt>" & b & "</TotalQuarterTaxLiabilityAmt>")
            myWriter.WriteLine("</MonthlyScheduleDepositorGrp>")
        End If

        ' *** A29d "Usted es planilla quincenal 
        '***********************************************************
        If frm.rbD2.Checked = True Then
            ' Semiweekly depositors get only this indicator in the main form; the Schedule B
            ' routine runs for them after the form is closed.
            myWriter.WriteLine("<SemiweeklyScheduleDepositorInd>X</SemiweeklyScheduleDepositorInd>")
        End If
        If frm.ck0.Checked Then
            myWriter.WriteLine("<BusinessClosedGrp>")
            myWriter.WriteLine("<FutureFilingNotRequiredInd>X</FutureFilingNotRequiredInd>")
            ' mFecImp is read as MMDDYYYY and reordered to ISO form, so "03152024" becomes
            ' "2024-03-15". A mask containing separators would shift these fixed positions.
            c = Mid$(frm.mFecImp.Text, 5, 4) & "-" & Mid$(frm.mFecImp.Text, 1, 2) & "-" & Mid$(frm.mFecImp.Text, 3, 2)
            myWriter.WriteLine("<FinalWagesPaidDt>" & c & "</FinalWagesPaidDt>")
            myWriter.WriteLine("</BusinessClosedGrp>")
        End If

        myWriter.WriteLine("</IRS941>")
        ' The writer must be closed before the schedule routines run, because they add to the same
        ' FileToSave after this point.
        myWriter.Close()
        ' *****************************************************
        ' Se crea ahora la forma ANEJO B de esta vez en XML 
        ' *****************************************************
        If frm.rbD2.Checked = True Then
            ' If answer is 162 after Schedule B, the method returns before the closing tags are
            ' appended and before any later schedule is written.
            CreateAnejoBXML2026(frm)
            If answer = 162 Then Exit Sub
        End If
        ' *****************************************************
        ' Se crea ahora la forma Schedule R en XML 
        ' *****************************************************
        If frm.ck7.Checked = True Then
            ' Runs when ck7 is checked, the same condition that added one to documentCnt.
            CreateIRSPayment2026(frm)
        End If
        ' The file is reopened in append mode so that ReturnData and Return close after every
        ' appended schedule, keeping the closing tags last.
        Dim aWrite As IO.StreamWriter = IO.File.AppendText(FileToSave)
        aWrite.WriteLine("</ReturnData>")
        aWrite.WriteLine("</Return>")
        aWrite.Close()
        frm.LabelEspera4.ForeColor = Color.Red
        frm.LabelEspera4.Text = "Completado"
        frm.Refresh()
    End Sub
End Module
