Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports Infragistics.Win
Imports System.Drawing.Printing
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Shared
Imports nsoftware.InQB
Imports RestSharp
Imports Newtonsoft.Json
Imports Infragistics.Win.Printing
Imports Ionic.Zip.ZipFile
Imports Gnostice.PDFOne
Partial Public Class Contribuciones
	Inherits System.Windows.Forms.Form

	Private GastosID As New List(Of String)
	Private GastosNb As New List(Of Decimal)
	''' <summary>
	''' Connection string for the MariaDB database, read once when the form is constructed and kept
	''' for the life of the form.
	''' </summary>
	Private ConnString As String = Database.GetMariaDBConnString()

	Dim dataTable As New DataTable("Totales")
	Dim dataTable2 As New DataTable("")
	Dim dTable As New DataTable("")

	''' <summary>
	''' Both rows are made from dataTable while the field initializers run, so they get only the
	''' columns dataTable has at that moment; NewRow does not add them to the table.
	''' </summary>
	Public row As System.Data.DataRow = dataTable.NewRow()
	Public rowe As System.Data.DataRow = dataTable.NewRow()


	'Variables para Emitir impreso de NE
	Private Sus As Boolean = False
	''' <summary>
	''' One-element array, since the declared upper bound is 0.
	''' </summary>
	Dim vx(0) As String

	''' <summary>
	''' InitializeComponent must run first because it creates ReSize1 and the other designer
	''' controls used on the following lines.
	''' </summary>
	Public Sub New()
		InitializeComponent()
		ReSize1.HostContainer = Me
		AutoScroll = False
		' Fixed starting size of 1002 by 701 before ReSize1 is enabled in HandleCreated and again
		' at the end of Load.
		Me.Size = New Size(1002, 701)
	End Sub


	Private Sub Contribuciones_HandleCreated(sender As Object, e As System.EventArgs) Handles Me.HandleCreated
		ReSize1.Enabled = True
	End Sub


	''' <summary>
	''' Runs on every activation, not just the first show, so each return to this form clears the
	''' period selectors and layout before restoring the grouping saved in Compdata.CMTot.
	''' </summary>
	Private Sub Contribuciones_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
		Variables.UseForm = "Contribuciones"
		Me.WindowState = FormWindowState.Maximized
		' ReSize1 stays off here, after Load re-enabled it, so the maximize and the resets below
		' are not handled by it.
		ReSize1.Enabled = False
		ResetContribuciones()
		GetAnoMasReciente()

		' CMTot picks the grouping radio: 1 is whole company, 2 to 5 match the department,
		' project, category and entity filters in SqlTotalesNominas; a value of 0 leaves all five
		' unchecked.
		If Compdata.CMTot = 1 Then rbD1.Checked = True
		If Compdata.CMTot = 2 Then rbD2.Checked = True
		If Compdata.CMTot = 3 Then rbD3.Checked = True
		If Compdata.CMTot = 4 Then rbD4.Checked = True
		If Compdata.CMTot = 5 Then rbD5.Checked = True

		' For a value of 1 only rbD1 is checked here; for 3, SetContribuciones checks rbD3 again,
		' calls FillProy and then tries to restore the ListBox2 selection.
		If Compdata.CMTot > 1 Then SetContribuciones()

		Me.Cursor = Cursors.Default
		FoUso = 0
		FlagStart = False
	End Sub
	Private Sub Contribuciones_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
		' FlagStart is raised here and lowered at the end of Activated, which runs after Load.
		FlagStart = True
		Me.KeyPreview = True
		Panel1.Left = 8
		Panel1.Top = Label38.Top + 20
		ug1.Left = Panel1.Left
		' ug1 and ug2 both take Panel1's left edge and sit 5 pixels above its top, so the two
		' grids and the panel cover the same area, and visibility decides which one shows.
		ug1.Top = Panel1.Top - 5
		Panel1.BringToFront()
		ug2.Left = Panel1.Left
		ug2.Top = Panel1.Top - 5
		Flag = -1
		' Centers Panel3 horizontally; with a width of 1002 and a panel width of 400 the left edge
		' becomes 301.
		Panel3.Left = (Me.Width - Panel3.Width) / 2
		Panel3.Top = 20
		' Flag goes to -1 and then to 2, so SetDetailGridForDed runs while Flag is 2.
		Flag = 2
		SetDetailGridForDed()
		Me.Text = SysDatos.sNombrePat
		ReSize1.Enabled = True
	End Sub
	''' <summary>
	''' Full reset: hides both grids and the period navigation, shows Panel1, and unchecks every rbC
	''' and rbT period button, with FlagStart held True until the last step.
	''' </summary>
	Private Sub ResetContribuciones()
		FlagStart = True
		ug1.Visible = False
		ug1.Enabled = False
		ug2.Visible = False
		ug2.Enabled = False
		Panel3.Visible = False
		Panel1.Visible = True
		Panel1.BringToFront()
		ub05.Visible = False
		ub06.Visible = False
		lbPeriodo.Visible = False
		FlechaLeft.Visible = False
		lbFlechaLeft.Visible = False
		FlechaRight.Visible = False
		lbFlechaRight.Visible = False
		ub03.Enabled = True
		ub07.Enabled = True
		ub12.Enabled = True
		ComboBox1.Enabled = True

		ClearBiSemanalBoxes()
		ListBox5.Items.Clear()
		' Nothing sets these Byte fields to 0.
		MC = Nothing
		MT = Nothing
		FoUso = Nothing
		rbC1.Checked = False
		rbC2.Checked = False
		rbC3.Checked = False
		rbC4.Checked = False
		rbC5.Checked = False
		rbC6.Checked = False
		rbC7.Checked = False
		rbC8.Checked = False
		rbC9.Checked = False
		rbC10.Checked = False
		rbC11.Checked = False
		rbC12.Checked = False

		rbT1.Checked = False
		rbT2.Checked = False
		rbT3.Checked = False
		rbT4.Checked = False
		rbT5.Checked = False
		rbT6.Checked = False
		rbT7.Checked = False
		rbT8.Checked = False
		rbT9.Checked = False
		rbT10.Checked = False
		rbT11.Checked = False
		rbT12.Checked = False
		FlagStart = False

	End Sub
	''' <summary>
	''' Same layout reset as ResetContribuciones, but MC, MT and the rbC and rbT checks are kept, so
	''' the chosen period survives.
	''' </summary>
	Private Sub ResetContribucionesAfter()
		FlagStart = True
		ug1.Visible = False
		ug1.Enabled = False
		ug2.Visible = False
		ug2.Enabled = False
		Panel3.Visible = False
		Panel1.Visible = True
		Panel1.BringToFront()
		ub05.Visible = False
		ub06.Visible = False
		lbPeriodo.Visible = False
		FlechaLeft.Visible = False
		lbFlechaLeft.Visible = False
		FlechaRight.Visible = False
		lbFlechaRight.Visible = False
		ub03.Enabled = True
		ub07.Enabled = True
		ub12.Enabled = True
		ComboBox1.Enabled = True

		ClearBiSemanalBoxes()
		ListBox5.Items.Clear()
		FoUso = Nothing
		FlagStart = False

	End Sub
	''' <summary>
	''' Sets each per-record total to Nothing, which gives every variable its type's default value,
	''' so the next accumulation starts from empty.
	''' </summary>
	Private Sub ClearRegVar()
		Temp = Nothing
		TPagos = Nothing
		TsSS = Nothing
		TsSA = Nothing
		TDmr = Nothing
		TDma = Nothing
		TDes = Nothing
		TsIcp = Nothing
		TSegSocR = Nothing
		TSegSocA = Nothing
		TMedicaR = Nothing
		TMedicaA = Nothing
		TIncTax = Nothing
		TIncapR = Nothing
		TSChofR = Nothing
		TAdici1 = Nothing
		TAdici2 = Nothing
		TAdici3 = Nothing
		TAdici4 = Nothing
		TAdici5 = Nothing
		TDedFi1 = Nothing
		TDedFi2 = Nothing
		TDedFi3 = Nothing
		TFonReT = Nothing
		TDPlaC1 = Nothing
		TDPlaC2 = Nothing
		TPlNoCT = Nothing
		TAhoDupT = Nothing
		TCubSalT = Nothing
		TDonatiT = Nothing
		TNetoNom = Nothing
		TPagNoT1 = Nothing
		TPagNoT2 = Nothing
		TNeto = Nothing
		TSSMedAPagarR = Nothing
		TSSMedAPagarA = Nothing
		TIncapP = Nothing
		TSChofP = Nothing
		TDesFed = Nothing

	End Sub
	''' <summary>
	''' Same reset for the TT grand totals, the tips, commission and concession totals, and ValCalT1
	''' to ValCalT6. A few names such as TTAhoDupT are cleared twice, which only repeats the same
	''' assignment.
	''' </summary>
	Private Sub ClearTotVar()
		TTemp = Nothing
		TTPagos = Nothing
		TTsSS = Nothing
		TTsSA = Nothing
		TTDmr = Nothing
		TTDma = Nothing
		TTDes = Nothing
		TTsIcp = Nothing
		TTSegSocR = Nothing
		TTSegSocA = Nothing
		TTMedicaR = Nothing
		TTMedicaA = Nothing
		TTIncTax = Nothing
		TTIncapR = Nothing
		TTSChofR = Nothing
		TTAdici1 = Nothing
		TTAdici2 = Nothing
		TTAdici3 = Nothing
		TTAdici4 = Nothing
		TTAdici5 = Nothing
		TTDedFi1 = Nothing
		TTDedFi2 = Nothing
		TTSujMr2 = Nothing
		TTSujMa2 = Nothing
		TTMedReR = Nothing
		TTMedReA = Nothing
		TTDedFi3 = Nothing
		TTFonReT = Nothing
		TTDPlaC1 = Nothing
		TTDPlaC2 = Nothing
		TTPlNoCT = Nothing
		TTAhoDupT = Nothing
		TTCubSalT = Nothing
		TTDonatiT = Nothing
		TTNetoNom = Nothing
		TTPagNoT1 = Nothing
		TTPagNoT2 = Nothing
		TTNeto = Nothing
		TTSSMedAPagarR = Nothing
		TTSSMedAPagarA = Nothing
		TTIncapP = Nothing
		TTSChofP = Nothing
		TTDesFed = Nothing

		TTPropinas = Nothing
		TTComisiones = Nothing
		TTConcesiones = Nothing
		TTFondoRetiro = Nothing
		TTAhoDupT = Nothing
		TTDonatiT = Nothing
		TTCubSalT = Nothing
		TTPlanCua = Nothing

		ValCalT1 = Nothing
		ValCalT2 = Nothing
		ValCalT3 = Nothing
		ValCalT4 = Nothing
		ValCalT5 = Nothing
		ValCalT6 = Nothing

	End Sub
	''' <summary>
	''' Returns the text of one aggregate query over Nominas for the date range Desde to Hasta. When
	''' TotalGeneral is True, the grouping filter is skipped and the whole company is summed.
	''' </summary>
	Private Function SqlTotalesNominas(Desde As String, Hasta As String, Optional TotalGeneral As Boolean = False) As String
		Dim extra As String = ""
		If Not TotalGeneral Then
			' The rbD2 to rbD5 buttons share a group, so at most one filter is added; the filter
			' value comes from valor6 with each single quote doubled so it stays inside the quoted
			' literal. With rbD1 checked nothing is added.
			If rbD2.Checked = True Then extra = " AND DepartamentoNM='" & valor6.Replace("'", "''") & "'"
			If rbD3.Checked = True Then extra = " AND ProyectoNM='" & valor6.Replace("'", "''") & "'"
			If rbD4.Checked = True Then extra = " AND CategoriaNM='" & valor6.Replace("'", "''") & "'"
			If rbD5.Checked = True Then extra = " AND EntidadNM='" & valor6.Replace("'", "''") & "'"
		End If
		' Each SUM is wrapped in COALESCE so a range with no matching rows returns a single row of
		' zeros instead of NULLs. Social security and Medicare are split on EmpAgrNS: rows where
		' it is NULL or 0 go to the R column, all others to the A column. For example, DedSegSoc
		' of 100 with EmpAgrNS NULL and 50 with EmpAgrNS 1 give TSSocR 100 and TSSocA 50. Some
		' aliases differ from the column names, such as Prestamo1 returned as TAdic4, so readers
		' of the result must use the aliases.
		Dim sql As String = "SELECT COALESCE(SUM(TotalPagos),0) AS TPagos," &
		  "COALESCE(SUM(Propinas),0) AS TPropinas," &
		  "COALESCE(SUM(TotSujSS),0) AS TsSS," &
		  "COALESCE(SUM(TotSujSA),0) AS TsSA," &
		  "COALESCE(SUM(TotSujMR),0) AS TDmr," &
		  "COALESCE(SUM(TotSujMA),0) AS TDma," &
		  "COALESCE(SUM(TotSujDS),0) AS TDeS," &
		  "COALESCE(SUM(TotSujIc),0) AS TsICP," &
		  "COALESCE(SUM(CASE WHEN COALESCE(EmpAgrNS,0)=0 THEN DedSegSoc ELSE 0 END),0) AS TSSocR," &
		  "COALESCE(SUM(CASE WHEN COALESCE(EmpAgrNS,0)<>0 THEN DedSegSoc ELSE 0 END),0) AS TSSocA," &
		  "COALESCE(SUM(CASE WHEN COALESCE(EmpAgrNS,0)=0 THEN DedMedicare ELSE 0 END),0) AS TMedicaR," &
		  "COALESCE(SUM(CASE WHEN COALESCE(EmpAgrNS,0)<>0 THEN DedMedicare ELSE 0 END),0) AS TMedicaA," &
		  "COALESCE(SUM(TRetMeR),0) AS TMedReR," &
		  "COALESCE(SUM(TRetMeA),0) AS TMedReA," &
		  "COALESCE(SUM(DedIncTax),0) AS TIncTax," &
		  "COALESCE(SUM(DedIncapac),0) AS TIncapR," &
		  "COALESCE(SUM(DedSegChof),0) AS TSChofR," &
		  "COALESCE(SUM(DedAdic1),0) AS TAdic1," &
		  "COALESCE(SUM(DedAdic2),0) AS TAdic2," &
		  "COALESCE(SUM(DedAdic3),0) AS TAdic3," &
		  "COALESCE(SUM(Prestamo1),0) AS TAdic4," &
		  "COALESCE(SUM(Prestamo2),0) AS TAdic5," &
		  "COALESCE(SUM(DedFija1),0) AS TDedFi1," &
		  "COALESCE(SUM(DedFija2),0) AS TDedFi2," &
		  "COALESCE(SUM(DedFija3),0) AS TDedFi3," &
		  "COALESCE(SUM(FondoRetiro),0) AS TFonReT," &
		  "COALESCE(SUM(DPlanCual1),0) AS TDPlaC1," &
		  "COALESCE(SUM(DPlanCual2),0) AS TDPlaC2," &
		  "COALESCE(SUM(DPlanNoCua),0) AS TPlNoCT," &
		  "COALESCE(SUM(AhorraDupDin),0) AS TAhoDupT," &
		  "COALESCE(SUM(CubSaludPat),0) AS TCubSalT," &
		  "COALESCE(SUM(Donativos),0) AS TDonatiT," &
		  "COALESCE(SUM(TotalNetoNom),0) AS TNetoNom," &
		  "COALESCE(SUM(PagoNoTrib1),0) AS TPagNoT1," &
		  "COALESCE(SUM(PagoNoTrib2),0) AS TPagNoT2," &
		  "COALESCE(SUM(TotSujMR2),0) AS TotSuMr2," &
		  "COALESCE(SUM(TotSujMA2),0) AS TotSuMa2," &
		  "COALESCE(SUM(TotalNeto),0) AS TNeto " &
		  "FROM Nominas WHERE FechaNM>='" & Replace(Desde, "'", "''") & "' AND FechaNM<='" & Replace(Hasta, "'", "''") & "'" & extra
		' Both date bounds are inclusive and are compared against FechaNM in the format Desde and
		' Hasta already have.
		Return sql
	End Function
	''' <summary>
	''' Restores the saved grouping, fills the matching selection list and brings Panel1 forward for
	''' input.
	''' </summary>
	Private Sub SetContribuciones()

		' A stored 0 means no grouping was ever chosen, so it defaults to whole company and writes
		' 1 back through CompdataXmlSaveNormal before continuing.
		If Compdata.CMTot = 0 Then
			rbD1.Checked = True
			Compdata.CMTot = 1
			CompdataXmlSaveNormal()
		Else
			If Compdata.CMTot = 1 Then rbD1.Checked = True
			' Each grouping fills its own list of values with FillDep, FillProy, FillCat or
			' FillEnt, so the list matches the checked button before a selection is restored.
			If Compdata.CMTot = 2 Then rbD2.Checked = True : FillDep()
			If Compdata.CMTot = 3 Then rbD3.Checked = True : FillProy()
			If Compdata.CMTot = 4 Then rbD4.Checked = True : FillCat()
			If Compdata.CMTot = 5 Then rbD5.Checked = True : FillEnt()
		End If

		Try
			' A qd of -1 skips restoring a selection. An index outside ListBox2's range throws,
			' and the empty Catch discards it, leaving the current selection unchanged.
			If qd > -1 Then ListBox2.SelectedIndex = qd
		Catch
		End Try
		Panel1.Visible = True
		Panel1.BringToFront()
		Panel1.Focus()
	End Sub
End Class
