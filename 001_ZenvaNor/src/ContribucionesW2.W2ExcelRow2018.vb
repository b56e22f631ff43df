Imports Excel = Microsoft.Office.Interop.Excel

Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Globalization.CultureInfo
Imports System.Drawing.Printing
Imports Excel_R
Imports Ionic.Zip
Imports Gnostice.PDFOne
Partial Public Class ContribucionesW2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes a single worksheet row at index i3 and then advances i3, so repeated calls fill
    ''' consecutive rows with no gaps.
    ''' </summary>
    Private Sub SetEachW2EmpExcel18()

        ' Both year checks run, but exactly one is true, so only one loader fills the totals that
        ' the rest of the method reads.
        If AnoInUse >= 2018 Then GetDevengadoW2DeUnEmp()
        If AnoInUse < 2018 Then GetDevengadoW217()
        ' When answer is 255, the method leaves before any cell is written and before i3 moves, so
        ' no row is consumed.
        If answer = 255 Then Exit Sub
        ProcessDialog.Label1.Text = v
        W2NumSerieVerify()
        ' An empty b after the check means no serial exists yet, so the value in cell 1 of grid
        ' row i2 is taken and saved; otherwise the existing serial in b is reused.
        If b = "" Then
            rv = ug3.Rows(i2).Cells(1).Value
            W2SalvarNumeroSerie()
        Else
            rv = b
        End If
        ' The leading apostrophe makes Excel keep the value as text, so leading zeros are not
        ' dropped.
        oSheet.Range("B" & i3).Value = "'" & valor6  'Numero de Seguro Soc.
        oSheet.Range("C" & i3).Value = rv
        oSheet.Range("D" & i3).Value = Nn      'Nombre
        oSheet.Range("E" & i3).Value = Ni
        oSheet.Range("F" & i3).Value = Np
        oSheet.Range("G" & i3).Value = Nm
        If Not valCal6 <= 0 Then 'Valor 12 de la Forma W-2
            c = valor7
            oSheet.Range("H" & i3).Value = c
        Else
            oSheet.Range("H" & i3).Value = ""
        End If

        oSheet.Range("I" & i3).Value = "'Estados Unidos"
        oSheet.Range("J" & i3).Value = ""
        oSheet.Range("K" & i3).Value = valor1  'Buro Agua
        oSheet.Range("L" & i3).Value = valor2  'Prep
        oSheet.Range("M" & i3).Value = ""
        oSheet.Range("N" & i3).Value = ""
        oSheet.Range("O" & i3).Value = valor3 'Calculadora
        oSheet.Range("P" & i3).Value = valor4 'Taler
        oSheet.Range("Q" & i3).Value = "'" & valor5 'Soc
        oSheet.Range("R" & i3).Value = "" 'Octavilla
        oSheet.Range("S" & i3).Value = ""
        oSheet.Range("T" & i3).Value = ""
        oSheet.Range("U" & i3).Value = ""
        oSheet.Range("V" & i3).Value = FormatNumber(TCubSalT, 2)  'Cub Term
        oSheet.Range("W" & i3).Value = FormatNumber(TDonatiT, 2)  'Donativo
        ' b is reused for the pool amount, and negatives are clamped to zero; for example, 1000
        ' minus 300 gives 700, while 200 minus 300 gives 0.
        b = CStr(valCal1 - valCal6)
        If b < 0 Then b = 0     'E. filtro, ya que Beneficios de Contribuciones van primero que los beneficios a los Trab.
        oSheet.Range("X" & i3).Value = FormatNumber(b, 2) 'Pool
        oSheet.Range("Y" & i3).Value = FormatNumber(TComisiones, 2)  'Comisiones
        oSheet.Range("Z" & i3).Value = FormatNumber(TConcesiones, 2)  'Concesiones
        ' Tips appear in AA only when valCal6 is zero or less; any positive valCal6 writes 0.00.
        If valCal6 > 0 Then b = 0 Else b = TPropinas
        oSheet.Range("AA" & i3).Value = FormatNumber(b, 2)  'Propinas
        oSheet.Range("AB" & i3).Value = FormatNumber(TGastoRem, 2) 'Gastos de Representacion
        oSheet.Range("AC" & i3).Value = FormatNumber(TIncTax, 2) 'Ingresos Contribuibles
        oSheet.Range("AD" & i3).Value = FormatNumber(TFondoRetiro, 2)  'Fondo de Retiro
        oSheet.Range("AE" & i3).Value = FormatNumber(TPlanCua, 2)  'Plan Cuasi
        oSheet.Range("AF" & i3).Value = valCal6  'Seguro Social a Cargo del Empleado       ******
        c = " "
        If valCal6 > 0 Then c = "E - Salarios hasta $40,000 anuales bajo la Sección 1031.02(a)(36)"
        oSheet.Range("AG" & i3).Value = c    'Elegible
        ' f and valCal8 are shared fields, so they are reset before each group to keep an earlier
        ' row's letters from carrying over.
        f = ""
        valCal8 = 0
        ' Only positive entries are added, and each adds its letter; for example, vv(1)=50 and
        ' vv(3)=20 give 70 with letters "AC".
        If vv(1) > 0 Then
            valCal8 = vv(1)
            f = "A"
        End If
        If vv(2) > 0 Then
            valCal8 = valCal8 + vv(2)
            f = f + "B"
        End If
        If vv(3) > 0 Then
            valCal8 = valCal8 + vv(3)
            f = f + "C"
        End If
        If vv(4) > 0 Then
            valCal8 = valCal8 + vv(4)
            f = f + "D"
        End If
        oSheet.Range("AH" & i3).Value = valCal8  'Calculos de Deducciones sobre Renta                ******
        oSheet.Range("AI" & i3).Value = f     'Para saber cual es la deduccion que se aplico
        ' The second group works the same way on vv(5) through vv(8) with letters F through I; for
        ' example, vv(6)=10 and vv(8)=5 give 15 with "GI".
        f = ""
        valCal9 = 0
        If vv(5) > 0 Then
            valCal9 = vv(5)
            f = "F"
        End If
        If vv(6) > 0 Then
            valCal9 = valCal9 + vv(6)
            f = f + "G"
        End If
        If vv(7) > 0 Then
            valCal9 = valCal9 + vv(7)
            f = f + "H"
        End If
        If vv(8) > 0 Then
            valCal9 = valCal9 + vv(8)
            f = f + "I"
        End If
        oSheet.Range("AJ" & i3).Value = valCal9 'Deducciones en Exceso.                        ******
        oSheet.Range("AK" & i3).Value = f     'Para saber cuales son las Deducciones en Exceso.
        oSheet.Range("AL" & i3).Value = FormatNumber(TAhoDupT, 2) 'Ahorro y Dupro
        If valCal3 < 128400 Then
        Else
            valCal3 = 128400
        End If
        oSheet.Range("AM" & i3).Value = FormatNumber(TDss, 2)  'DSS Responsable por retener
        valCal5 = TSegSocR
        If TSegSocR >= 7960.8 Then
            valCal5 = 7960.8D
        End If
        ' AN holds the sum of TSegSocR, capped through valCal5, and TTSegSocA, not either one alone.
        oSheet.Range("AN" & i3).Value = FormatNumber(valCal5 + TTSegSocA, 2) 'Seguro Social Responsable por Retener
        oSheet.Range("AO" & i3).Value = FormatNumber(TPagos + TPropinas, 2) 'Porciento
        oSheet.Range("AP" & i3).Value = FormatNumber(TMedicaR, 2) 'Medicare Responsable por retener
        oSheet.Range("AQ" & i3).Value = FormatNumber(TPropinas, 2) 'Tips
        ' AR and AS are always written as fixed zero amounts.
        oSheet.Range("AR" & i3).Value = "0.00"  'informacion sobre Pagos de beneficios de  sobrevivencia para los ano 2018-2021
        oSheet.Range("AS" & i3).Value = "0.00"  'informacion sobre Pagos de beneficios de  sobrevivencia para los ano 2018-2021
        ' Moving i3 forward lets the next call write the next employee on the following row.
        i3 += 1
    End Sub


End Class
