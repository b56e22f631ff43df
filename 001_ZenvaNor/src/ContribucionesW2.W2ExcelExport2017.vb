Imports System.Net.NetworkInformation.PhysicalAddress
Imports System.Net.NetworkInformation
Imports System.Windows.Forms
Imports System.Security.Cryptography
Imports System.Data.OleDb

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Microsoft.Win32
Imports Gnostice.PDFOne
Imports Infragistics.Win
Imports MySqlConnector
Imports System.IO
Imports System.Runtime.InteropServices
Partial Public Class ContribucionesW2

    Inherits System.Windows.Forms.Form


    Private Sub W2MagneticoExcel2017()

Start:


        Call ClearRegVar()
        Call ClearTotVar()

        ' An empty extension means no file name can be built, so the method stops before creating
        ' any folder.
        If ExcelExt = "" Then
            MsgId = "ExcelNoExiste"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        Panel5.Visible = False

        Call NumeroSerieDelete()
        Call SaveNumeroSerie()

        ' An answer of 255 after the serial-number save jumps to f1 while oBook is still Nothing;
        ' the Try around the cleanup absorbs that.
        If answer = 255 Then
            GoTo f1
        End If

        v = Udir + "\ExcelExport\"
        If Not Directory.Exists(v) Then
            Directory.CreateDirectory(v)
        End If
        ' With AnoInUse "2017" and ExcelExt "xlsx", the file becomes
        ' Udir\ExcelExport\<sNombrePat>\2017\W2.xlsx.
        v = v + SysDatos.sNombrePat + "\" + AnoInUse + "\"
        Fder = v
        If Not Directory.Exists(v) Then
            Directory.CreateDirectory(v)
        End If
        v = v + "W2." + ExcelExt

        ' Opening the file with an exclusive read/write lock fails if Excel already has it open,
        ' which is how a workbook in use is detected.
        If File.Exists(v) Then
            Try
                Dim fileNum As Short
                fileNum = FreeFile()
                FileOpen(fileNum, v, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(fileNum)
            Catch
                MsgId = "W2FileAbiertoEnExcel"
                ErrMsgDialog.ShowDialog()
                GoTo f1
            End Try
        End If


        ' An answer of 0 cancels and 1 deletes the old file before SaveAs; any other answer
        ' continues without deleting it.
        If File.Exists(v) Then
            MsgId = "W2ExcelFileExiste"
            ErrMsgDialog.ShowDialog()
            If answer = 0 Then
                GoTo f1
            End If

            If answer = 1 Then
                File.Delete(v)
            End If
        End If

        FileToSave = v

        ' Excel is started through late-bound COM, so oExcel calls are resolved at run time.
        oExcel = CreateObject("Excel.Application")
        oBook = oExcel.workbooks.add()

        oSheet = oExcel.worksheets(1)
        oSheet.Name = "W2"


        ' Row 1 holds the headers, and each employee fills one row beneath it; columns V–W and X–Y
        ' repeat the same pair of names.
        oSheet.Range("A1").Value() = "FirstName"
        oSheet.Range("B1").Value() = "MiddleName"
        oSheet.Range("C1").Value() = "LastFather"
        oSheet.Range("D1").Value() = "LastMother"
        oSheet.Range("E1").Value() = "SocialSecurityNo"
        oSheet.Range("F1").Value() = "Address1"
        oSheet.Range("G1").Value() = "Address2"
        oSheet.Range("H1").Value() = "City"
        oSheet.Range("I1").Value() = "State"
        oSheet.Range("J1").Value() = "ZipCode"
        oSheet.Range("K1").Value() = "DateOfBirth"
        oSheet.Range("L1").Value() = "HealthCoverage"
        oSheet.Range("M1").Value() = "CharitableContributions"
        oSheet.Range("N1").Value() = "Wages"
        oSheet.Range("O1").Value() = "Commissions"
        oSheet.Range("P1").Value() = "Allowances"
        oSheet.Range("Q1").Value() = "Tips"
        oSheet.Range("R1").Value() = "ReimbursedExpenses"
        oSheet.Range("S1").Value() = "TaxWithheld"
        oSheet.Range("T1").Value() = "RetirementFund"
        oSheet.Range("U1").Value() = "ContributionsCODAPlans"
        oSheet.Range("V1").Value() = "ExemptSalaries"
        oSheet.Range("W1").Value() = "ExemptSalariesCode"
        oSheet.Range("X1").Value() = "ExemptSalaries"
        oSheet.Range("Y1").Value() = "ExemptSalariesCode"
        oSheet.Range("Z1").Value() = "SaveDoubleMoney"
        oSheet.Range("AA1").Value() = "SocSecWages"
        oSheet.Range("AB1").Value() = "SocSecTaxWithheld"
        oSheet.Range("AC1").Value() = "MedWagesTips"
        oSheet.Range("AD1").Value() = "MedTaxWithheld"
        oSheet.Range("AE1").Value() = "SocSecTips"
        oSheet.Range("AF1").Value() = "UncSocSecTaxTips"
        oSheet.Range("AG1").Value() = "UncMedTaxTips"

        ' i3 starts at 2, the first row under the headers.
        i3 = 2
        System.Windows.Forms.Application.DoEvents()

        ' When flagi is set, the method jumps to f1 without writing any employee rows.
        If flagi = True Then
            GoTo f1
        End If

        ProcessDialog.ShowProcess()

        ' f is the year-end date in yyyyMMdd form, for example "20171231".
        f = AnoInUse + "1231"

        ReadPorcientosSegunFecha()

        valy = 0

        CleanValcals()

        Try
            With ug3

                If .Rows.Count > -1 Then
                    Dim R As UltraGridRow
                    For Each R In .Rows

                        ' The first two cells are left in v and v1 for SetEachW2EmpExcel17 to use.
                        i2 = R.Index

                        v = .Rows(i2).Cells(0).Value
                        v1 = .Rows(i2).Cells(1).Value

                        Call SetEachW2EmpExcel17()

                        ' On an employee error, the rows written so far are still saved and answer
                        ' is reset to 0 before cleanup.
                        If answer = 255 Then
                            valor = Nn + " " + Np
                            MsgId = "W2ErrorEmp"
                            ErrMsgDialog.ShowDialog()

                            oBook.SaveAs(FileToSave)

                            answer = 0
                            GoTo f1
                        End If

                    Next

                    oBook.SaveAs(FileToSave)

                    ' b carries the folder into the completion message.
                    b = Fder
                    MsgId = "FinExpExcel"
                    ErrMsgDialog.ShowDialog()

                    GoTo f1

                End If

            End With
        Catch ex As Exception
            RenvoDor.Show(ex.Message, vbOKOnly, "Atención")
            ' Exceptions set answer to 5 and go to f1 for cleanup.
            answer = 5
            GoTo f1
        End Try

' All cleanup steps share one Try, so the first failing step silently skips the rest.
f1:
        Try
            ProcessDialog.Dispose()

            oBook.Close()
            oBook = Nothing
            oExcel.quit()
            Marshal.ReleaseComObject(oExcel)
            oExcel = Nothing
        Catch
        End Try

        Call Refresh()

    End Sub


End Class
