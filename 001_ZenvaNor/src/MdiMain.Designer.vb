Partial Class MdiMain
    Inherits System.Windows.Forms.Form
    Implements System.Windows.Forms.IMessageFilter

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MdiMain))
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolEditarCompania")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolAbrirCompania")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolCompania")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolCerrarCompania")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolBorrarCompania")
        Dim RibbonTab1 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("ribbon7")
        Dim RibbonGroup1 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup1")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AbrirCompania")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CrearEditarCompanias")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CerrarCompania")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("REGISTRAR")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DesactivarCopia")
        Dim RibbonTab2 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("ribbon1")
        Dim RibbonGroup2 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup1")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolCrearEmpleado")
        Dim RibbonGroup3 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup2")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Datos Personales")
        Dim RibbonGroup4 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup3")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Mostrar Nominas")
        Dim RibbonGroup5 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup4")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolVacacionesEnfermedad")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolsBonoNavidad")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolHorasTrabajadas")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("InformePrestamosEmp")
        Dim RibbonTab3 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("ribbon2")
        Dim RibbonGroup6 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup1")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolCrearNomina")
        Dim RibbonGroup7 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup2")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolMostrarNomina")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolTotalesNomina")
        Dim RibbonGroup8 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup3")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolImprimirChequeNomina")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolBorrarNominaExistente")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolAlterarFechaNomina")
        Dim RibbonGroup9 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup5")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolCorrerQuickbooks")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PagoDirecto")
        Dim RibbonTab4 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("ribbon3")
        Dim RibbonGroup10 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup1")
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolContribucionesMensuales")
        Dim RibbonGroup11 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup5")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("toolPlanillasTrimestrales")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("TrimX")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("toolPlanillasAnuales")
        Dim RibbonGroup12 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup3")
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolPagosMenTriAn")
        Dim RibbonGroup13 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("Final del Año")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("W2")
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("W-2c")
        Dim RibbonTab5 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("ribbon4")
        Dim RibbonGroup14 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup2")
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolRetencionesNominas")
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolDeduccionesNominas")
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ClasFondo")
        Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PrestamosEmpleados")
        Dim RibbonGroup15 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup3")
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolChequesImpresos")
        Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolTotalesAnuales")
        Dim RibbonTab6 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("ribbon5")
        Dim RibbonGroup16 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup1")
        Dim ButtonTool36 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolReiniciarArchivos")
        Dim ButtonTool37 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolEditarTablaPorcientos")
        Dim ButtonTool38 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolEditarTablaVacaciones")
        Dim RibbonGroup17 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup2")
        Dim ButtonTool39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolConfigurarCheques")
        Dim RibbonGroup18 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup3")
        Dim ButtonTool40 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolRestaurarBackup")
        Dim ButtonTool41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolHacerBackup")
        Dim ButtonTool42 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolReconstruirBaseDatos")
        Dim ButtonTool43 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ayuda Remota")
        Dim ButtonTool44 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EnviarEscenario")
        Dim ButtonTool45 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Administrador")
        Dim RibbonTab7 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("ribbon6")
        Dim RibbonGroup19 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup2")
        Dim ButtonTool46 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolEntrarDatosEspecialista")
        Dim RibbonGroup20 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup3")
        Dim ButtonTool47 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolImprimirSolicitudIngreso")
        Dim ButtonTool48 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolImprimirCertificadoExtension")
        Dim RibbonTab8 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("ribbon8")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool(New String(ChrW(160), 6))
        Dim ButtonTool49 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ACERCA")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        Dim ButtonTool50 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Menu_Calculadora")
        Dim ButtonTool51 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolContrasena")
        Dim ButtonTool52 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolAyuda")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Menu_Archivos")
        Dim ButtonTool53 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_AbrirCompania")
        Dim ButtonTool54 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_CreateCompany")
        Dim ButtonTool55 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_EditDataCompany")
        Dim ButtonTool56 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_CerrarCompania")
        Dim ButtonTool57 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_BorrarCompaniaExistente")
        Dim ButtonTool58 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_AbrirCompania")
        Dim ButtonTool59 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_CreateCompany")
        Dim ButtonTool60 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_EditDataCompany")
        Dim ButtonTool61 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_CerrarCompania")
        Dim ButtonTool62 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_BorrarCompaniaExistente")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Menu_Empleados")
        Dim ButtonTool63 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_CrearEditarInactivar")
        Dim ButtonTool64 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_DatosPersonales")
        Dim ButtonTool65 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_MostrarNominas")
        Dim ButtonTool66 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Vacaciones Enfermedad")
        Dim ButtonTool67 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_BonoNavidad")
        Dim ButtonTool68 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_HorasTrabajadas")
        Dim ButtonTool69 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_CrearEditarInactivar")
        Dim ButtonTool70 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_DatosPersonales")
        Dim ButtonTool71 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_MostrarNominas")
        Dim ButtonTool72 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Vacaciones Enfermedad")
        Dim ButtonTool73 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_BonoNavidad")
        Dim ButtonTool74 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_HorasTrabajadas")
        Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Menu_Nominas")
        Dim ButtonTool75 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_CrearEditarNominas")
        Dim ButtonTool76 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_MostrarNominasTrabajadas")
        Dim ButtonTool77 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_TotalesPorCadaNominas")
        Dim ButtonTool78 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_ImprimirChequesDeNominas")
        Dim ButtonTool79 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_ImprimirComprobantesPagos")
        Dim ButtonTool80 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_BorrarNominasExistente")
        Dim ButtonTool81 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_AlterarFechaDeNominasTrabajadas")
        Dim ButtonTool82 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_CorrerInterfaceConQuickbooks")
        Dim ButtonTool83 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_CrearEditarNominas")
        Dim ButtonTool84 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_MostrarNominasTrabajadas")
        Dim ButtonTool85 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_TotalesPorCadaNominas")
        Dim ButtonTool86 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_ImprimirChequesDeNominas")
        Dim ButtonTool87 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_ImprimirComprobantesPagos")
        Dim ButtonTool88 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_BorrarNominasExistente")
        Dim ButtonTool89 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_AlterarFechaDeNominasTrabajadas")
        Dim ButtonTool90 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_CorrerInterfaceConQuickbooks")
        Dim PopupMenuTool8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Menu_Contribuciones")
        Dim ButtonTool91 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_ContribucionesMensuales")
        Dim ButtonTool92 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_PlanillasAnuales")
        Dim ButtonTool93 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_PagosMensualesTrimestralesAnuales")
        Dim ButtonTool94 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_Forma499")
        Dim ButtonTool95 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_FormaW3c")
        Dim ButtonTool96 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_ContribucionesMensuales")
        Dim ButtonTool97 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_PlanillasAnuales")
        Dim ButtonTool98 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_PagosMensualesTrimestralesAnuales")
        Dim ButtonTool99 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_Forma499")
        Dim ButtonTool100 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_FormaW3c")
        Dim PopupMenuTool9 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Menu_Informes")
        Dim ButtonTool101 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_ChequesImpresos")
        Dim ButtonTool102 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_RetencionesDeNominas")
        Dim ButtonTool103 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_DeduccionesDeNominas")
        Dim ButtonTool104 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_TotalesAnuales")
        Dim ButtonTool105 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_ChequesImpresos")
        Dim ButtonTool106 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_RetencionesDeNominas")
        Dim ButtonTool107 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_DeduccionesDeNominas")
        Dim ButtonTool108 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_TotalesAnuales")
        Dim PopupMenuTool10 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Menu_Mantenimiento")
        Dim ButtonTool109 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_EditarTablaPorcientosRetencion")
        Dim ButtonTool110 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_EditarTablaVacacionesEnfermedad")
        Dim ButtonTool111 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_ConfigurarChequesPreImpresos")
        Dim ButtonTool112 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_Mantenimiento")
        Dim ButtonTool113 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_HacerBackup")
        Dim ButtonTool114 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_RestaurarBackup")
        Dim ButtonTool115 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_EditarTablaPorcientosRetencion")
        Dim ButtonTool116 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_EditarTablaVacacionesEnfermedad")
        Dim ButtonTool117 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_ConfigurarChequesPreImpresos")
        Dim ButtonTool118 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_Mantenimiento")
        Dim ButtonTool119 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_HacerBackup")
        Dim ButtonTool120 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SubMenu_RestaurarBackup")
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("Menu_Blanco")
        Dim ButtonTool121 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Menu_Calculadora")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool11 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Menu_Preferencias")
        Dim ButtonTool122 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ReIniciarArchivosToolStripMenuItem")
        Dim ButtonTool123 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EscogerFolderToolStripMenuItem")
        Dim ButtonTool124 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ResetAFechaMásAntiguaToolStripMenuItem")
        Dim ButtonTool125 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImprimirSolicitudDeIngresoToolStripMenuItem")
        Dim ButtonTool126 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImprimirCertificadoDeExtensionToolStripMenuItem")
        Dim ButtonTool127 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EntrarProxysParaLosUpdatesToolStripMenuItem")
        Dim ButtonTool128 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EntrarDatosDeEspecialistaToolStripMenuItem")
        Dim PopupMenuTool12 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Colores")
        Dim ButtonTool129 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Menu_Acerca")
        Dim ButtonTool130 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Menu_Ayuda")
        Dim ButtonTool131 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Menu_CerrarVentanas")
        Dim ButtonTool132 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Menu_Contrasena")
        Dim ButtonTool133 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ReIniciarArchivosToolStripMenuItem")
        Dim ButtonTool134 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EscogerFolderToolStripMenuItem")
        Dim ButtonTool135 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ResetAFechaMásAntiguaToolStripMenuItem")
        Dim ButtonTool136 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImprimirSolicitudDeIngresoToolStripMenuItem")
        Dim ButtonTool137 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImprimirCertificadoDeExtensionToolStripMenuItem")
        Dim ButtonTool138 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EntrarProxysParaLosUpdatesToolStripMenuItem")
        Dim ButtonTool139 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EntrarDatosDeEspecialistaToolStripMenuItem")
        Dim PopupMenuTool13 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Colores")
        Dim ButtonTool140 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FlatNature")
        Dim ButtonTool141 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Office2010")
        Dim ButtonTool142 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Red_No_pill")
        Dim ButtonTool143 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FlatNature")
        Dim ButtonTool144 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Office2010")
        Dim ButtonTool145 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Red_No_pill")
        Dim ButtonTool146 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolAbrirCompania")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool147 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolEditarCompania")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool148 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolCerrarCompania")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool149 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolBorrarCompania")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool150 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolCrearEmpleado")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool151 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EditarEmpleado")
        Dim ButtonTool152 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolEditarEmpleado")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool153 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolInvalidarEmpleado")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool154 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("StateButtonTool1")
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("toolDatosPersonales", "")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("toolMostrarNominas", "")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool155 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolVacacionesEnfermedad")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool156 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolsBonoNavidad")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool157 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolHorasTrabajadas")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool158 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolCrearNomina")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool159 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolEditarNomina")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool160 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolMostrarNomina")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool161 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolTotalesNomina")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool162 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolBorrarNomina")
        Dim ButtonTool163 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolEliminarNomina")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool164 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolImprimirChequeNomina")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool165 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolImprimirComprobantePago")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool166 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolAlterarFechaNomina")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool167 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolCorrerQuickbooks")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool168 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolContribucionesMensuales")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool169 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolPagosMenTriAn")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool170 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolForma499")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool171 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolFormaW3C")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool172 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolChequesImpresos")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool173 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolRetencionesNominas")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool174 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolDeduccionesNominas")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool175 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolTotalesAnuales")
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool176 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolEditarTablaPorcientos")
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool177 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolEditarTablaVacaciones")
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool178 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolConfigurarCheques")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool179 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolMantenimiento")
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool180 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolHacerBackup")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool181 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolRestaurarBackup")
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool182 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolReiniciarArchivos")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool183 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolEscogerFolder")
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool184 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolResetFecha")
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool185 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolEntrarProxys")
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool186 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolEntrarDatosEspecialista")
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool187 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolImprimirSolicitudIngreso")
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool188 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolImprimirCertificadoExtension")
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool189 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolAyuda")
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool190 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolAcerca")
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool191 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolCalculadora")
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool192 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolContrasena")
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool193 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolBorrarNominaExistente")
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool194 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolPagoDeNominas")
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool14 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("toolPlanillasTrimestrales")
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool195 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("tool941PR")
        Dim ButtonTool196 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("tool499R1")
        Dim ButtonTool197 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolDesemIncapacidad")
        Dim ButtonTool198 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolSeguroChoferil")
        Dim ButtonTool199 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("tool941PR")
        Dim ButtonTool200 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("tool499R1")
        Dim ButtonTool201 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolDesemIncapacidad")
        Dim ButtonTool202 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolSeguroChoferil")
        Dim PopupMenuTool15 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("toolPlanillasAnuales")
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool203 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("tool940PRFUTA")
        Dim ButtonTool204 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("tool943PR")
        Dim ButtonTool205 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("tool944PR")
        Dim ButtonTool206 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ToolFondoSeguroEstado")
        Dim ButtonTool207 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ToolFondoSeguroEstado")
        Dim ButtonTool208 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("tool940PRFUTA")
        Dim ButtonTool209 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("tool943PR")
        Dim ButtonTool210 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("tool944PR")
        Dim ButtonTool211 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolAbrirCompania1")
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool212 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolCrearCompania1")
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool213 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolEditarCompania1")
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool214 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolCerrarCompania1")
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool215 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolBorrarCompania1")
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool216 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolVerificarBaseDatos")
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool217 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolReconstruirBaseDatos")
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool218 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolCondensarData")
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ControlContainerTool1 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("ImpDatosEsp")
        Dim ButtonTool219 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ButtonTool2")
        Dim ButtonTool220 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ButtonTool3")
        Dim ComboBoxTool1 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cb1")
        Dim ValueList1 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ComboBoxTool2 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cb2")
        Dim ValueList2 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ButtonTool221 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Mostrar Otros")
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool222 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Otras Opciones")
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool223 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AbrirCompania")
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool224 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Crear/Editar Compañía")
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool225 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CrearEditarCompanias")
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool226 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CerrarCompania")
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool16 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim MdiWindowListTool1 As Infragistics.Win.UltraWinToolbars.MdiWindowListTool = New Infragistics.Win.UltraWinToolbars.MdiWindowListTool("MDIWindowListTool1")
        Dim MdiWindowListTool2 As Infragistics.Win.UltraWinToolbars.MdiWindowListTool = New Infragistics.Win.UltraWinToolbars.MdiWindowListTool("MDIWindowListTool1")
        Dim LabelTool3 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim ButtonTool227 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ACERCA")
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool228 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("UpdatesAutomaticos")
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool229 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lista Bancos")
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool230 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("W2")
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool231 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("W2c")
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool232 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("REGISTRAR")
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim StateButtonTool3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Space1", "")
        Dim ButtonTool233 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DesactivarCopia")
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool234 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CondensarData")
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool235 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Datos Personales")
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool236 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Mostrar Nominas")
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool237 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("W-2c")
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool238 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PagoDirecto")
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool239 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ClasFondo")
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LabelTool4 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool2")
        Dim ButtonTool240 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ButtonTrimEsp")
        Dim ButtonTool241 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EnviarEscenario")
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool242 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("941PR-X")
        Dim ButtonTool243 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("941PR-X Seg Social Corrección")
        Dim PopupMenuTool17 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("TrimX")
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool244 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("941-X (PR)")
        Dim ButtonTool245 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("943-X (PR)")
        Dim ButtonTool246 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("944-X (PR)")
        Dim ButtonTool247 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("941-X (PR)")
        Dim ButtonTool248 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("943-X (PR)")
        Dim ButtonTool249 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("944-X (PR)")
        Dim PopupMenuTool18 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("tollCorreccion")
        Dim LabelTool5 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelNombreNeg")
        Dim ControlContainerTool2 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("ControlContainerTool1")
        Dim ControlContainerTool3 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("ControlContainerTool2")
        Dim LabelTool6 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelSpace")
        Dim ButtonTool250 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("toolCompania")
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool251 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ButtonTool1")
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool252 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DesTrimestrales")
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool253 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DesArchivoTemp")
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool254 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DesactuvarArchivoTemp")
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool255 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DesactivarArcTemp")
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool256 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tutoriales")
        Dim ButtonTool257 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ButtonTool4")
        Dim ButtonTool258 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RemotePC")
        Dim ButtonTool259 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ayuda Remota")
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool260 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PrestamosEmp")
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool261 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("InformePrestamosEmp")
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool262 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PrestamosEmpleados")
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool263 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Administrador")
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool264 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Auditoria")
        Dim LabelTool7 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool(New String(ChrW(160), 6))
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripRevision = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripComents = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripBalPed = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStatusRev = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.ArcAbrCom = New System.Windows.Forms.MenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me._FrmMain_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.ToolbarStrip = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._FrmMain_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmMain_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmMain_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.bt2 = New System.Windows.Forms.Button()
        Me.tb01 = New System.Windows.Forms.TextBox()
        Me.bt1 = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.rich01 = New System.Windows.Forms.RichTextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tb02 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.flpFormas = New System.Windows.Forms.FlowLayoutPanel()
        Me.lbFormasHint = New System.Windows.Forms.Label()
        Me.ub2 = New Infragistics.Win.Misc.UltraButton()
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer7 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer8 = New System.Windows.Forms.Timer(Me.components)
        Me.pnlBarraFormas = New System.Windows.Forms.Panel()
        Me.ub1 = New Infragistics.Win.Misc.UltraButton()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.ToolbarStrip, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.flpFormas.SuspendLayout()
        Me.pnlBarraFormas.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AllowMerge = False
        Me.StatusStrip1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.StatusStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripRevision, Me.ToolStripComents, Me.ToolStripBalPed, Me.ToolStatusRev})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 674)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1150, 22)
        Me.StatusStrip1.TabIndex = 12
        '
        'ToolStripRevision
        '
        Me.ToolStripRevision.AutoSize = False
        Me.ToolStripRevision.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.ToolStripRevision.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripRevision.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripRevision.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripRevision.Name = "ToolStripRevision"
        Me.ToolStripRevision.Size = New System.Drawing.Size(173, 17)
        Me.ToolStripRevision.Text = "  Revisión                                    "
        '
        'ToolStripComents
        '
        Me.ToolStripComents.AutoSize = False
        Me.ToolStripComents.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.ToolStripComents.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripComents.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripComents.Margin = New System.Windows.Forms.Padding(0, 3, 2, 2)
        Me.ToolStripComents.Name = "ToolStripComents"
        Me.ToolStripComents.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.ToolStripComents.Padding = New System.Windows.Forms.Padding(2, 0, 5, 0)
        Me.ToolStripComents.Size = New System.Drawing.Size(845, 17)
        Me.ToolStripComents.Spring = True
        Me.ToolStripComents.Text = "    ¿Dónde esta mi archivo de Data?"
        Me.ToolStripComents.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripBalPed
        '
        Me.ToolStripBalPed.AutoSize = False
        Me.ToolStripBalPed.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripBalPed.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripBalPed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ToolStripBalPed.Margin = New System.Windows.Forms.Padding(0, 3, 2, 2)
        Me.ToolStripBalPed.Name = "ToolStripBalPed"
        Me.ToolStripBalPed.Padding = New System.Windows.Forms.Padding(2, 0, 5, 0)
        Me.ToolStripBalPed.Size = New System.Drawing.Size(113, 17)
        Me.ToolStripBalPed.Text = "Version Completa"
        '
        'ToolStatusRev
        '
        Me.ToolStatusRev.Name = "ToolStatusRev"
        Me.ToolStatusRev.Size = New System.Drawing.Size(0, 17)
        '
        'Timer3
        '
        Me.Timer3.Interval = 600
        '
        'ArcAbrCom
        '
        Me.ArcAbrCom.Index = -1
        Me.ArcAbrCom.Text = "Abrir Compañías"
        '
        'Timer1
        '
        Me.Timer1.Interval = 3000
        '
        'Timer2
        '
        Me.Timer2.Interval = 65000
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "user.png")
        Me.ImageList1.Images.SetKeyName(1, "user_add.png")
        Me.ImageList1.Images.SetKeyName(2, "user_delete.png")
        Me.ImageList1.Images.SetKeyName(3, "user_edit.png")
        Me.ImageList1.Images.SetKeyName(4, "page.png")
        Me.ImageList1.Images.SetKeyName(5, "page_add.png")
        Me.ImageList1.Images.SetKeyName(6, "page_attach.png")
        Me.ImageList1.Images.SetKeyName(7, "page_copy.png")
        Me.ImageList1.Images.SetKeyName(8, "page_delete.png")
        Me.ImageList1.Images.SetKeyName(9, "page_edit.png")
        Me.ImageList1.Images.SetKeyName(10, "page_find.png")
        Me.ImageList1.Images.SetKeyName(11, "page_key.png")
        Me.ImageList1.Images.SetKeyName(12, "folder.png")
        Me.ImageList1.Images.SetKeyName(13, "folder_add.png")
        Me.ImageList1.Images.SetKeyName(14, "folder_database.png")
        Me.ImageList1.Images.SetKeyName(15, "folder_delete.png")
        Me.ImageList1.Images.SetKeyName(16, "folder_edit.png")
        Me.ImageList1.Images.SetKeyName(17, "folder_error.png")
        Me.ImageList1.Images.SetKeyName(18, "folder_explore.png")
        Me.ImageList1.Images.SetKeyName(19, "folder_page.png")
        Me.ImageList1.Images.SetKeyName(20, "folder_user.png")
        Me.ImageList1.Images.SetKeyName(21, "folders.png")
        Me.ImageList1.Images.SetKeyName(22, "document_empty.png")
        Me.ImageList1.Images.SetKeyName(23, "document_export.png")
        Me.ImageList1.Images.SetKeyName(24, "document_index.png")
        Me.ImageList1.Images.SetKeyName(25, "document_info.png")
        Me.ImageList1.Images.SetKeyName(26, "accept.png")
        Me.ImageList1.Images.SetKeyName(27, "account_balances.png")
        Me.ImageList1.Images.SetKeyName(28, "add.png")
        Me.ImageList1.Images.SetKeyName(29, "administrator.png")
        Me.ImageList1.Images.SetKeyName(30, "cash_stack.png")
        Me.ImageList1.Images.SetKeyName(31, "ceo.png")
        Me.ImageList1.Images.SetKeyName(32, "client_account_template.png")
        Me.ImageList1.Images.SetKeyName(33, "database.png")
        Me.ImageList1.Images.SetKeyName(34, "database_add.png")
        Me.ImageList1.Images.SetKeyName(35, "database_connect.png")
        Me.ImageList1.Images.SetKeyName(36, "database_delete.png")
        Me.ImageList1.Images.SetKeyName(37, "database_edit.png")
        Me.ImageList1.Images.SetKeyName(38, "database_key.png")
        Me.ImageList1.Images.SetKeyName(39, "disk.png")
        Me.ImageList1.Images.SetKeyName(40, "disk_multiple.png")
        Me.ImageList1.Images.SetKeyName(41, "email.png")
        Me.ImageList1.Images.SetKeyName(42, "email_add.png")
        Me.ImageList1.Images.SetKeyName(43, "email_attach.png")
        Me.ImageList1.Images.SetKeyName(44, "email_delete.png")
        Me.ImageList1.Images.SetKeyName(45, "email_edit.png")
        Me.ImageList1.Images.SetKeyName(46, "email_open.png")
        Me.ImageList1.Images.SetKeyName(47, "email_open_image.png")
        Me.ImageList1.Images.SetKeyName(48, "group.png")
        Me.ImageList1.Images.SetKeyName(49, "group_add.png")
        Me.ImageList1.Images.SetKeyName(50, "group_delete.png")
        Me.ImageList1.Images.SetKeyName(51, "group_edit.png")
        Me.ImageList1.Images.SetKeyName(52, "group_error.png")
        Me.ImageList1.Images.SetKeyName(53, "group_gear.png")
        Me.ImageList1.Images.SetKeyName(54, "group_key.png")
        Me.ImageList1.Images.SetKeyName(55, "document_back.png")
        Me.ImageList1.Images.SetKeyName(56, "document_background.png")
        Me.ImageList1.Images.SetKeyName(57, "document_comment_above.png")
        Me.ImageList1.Images.SetKeyName(58, "document_comment_behind.png")
        Me.ImageList1.Images.SetKeyName(59, "document_comment_below.png")
        Me.ImageList1.Images.SetKeyName(60, "document_comments.png")
        Me.ImageList1.Images.SetKeyName(61, "document_copies.png")
        Me.ImageList1.Images.SetKeyName(62, "document_editing.png")
        Me.ImageList1.Images.SetKeyName(63, "document_empty.png")
        Me.ImageList1.Images.SetKeyName(64, "document_export.png")
        Me.ImageList1.Images.SetKeyName(65, "document_font.png")
        Me.ImageList1.Images.SetKeyName(66, "document_image.png")
        Me.ImageList1.Images.SetKeyName(67, "document_image_hor.png")
        Me.ImageList1.Images.SetKeyName(68, "document_image_ver.png")
        Me.ImageList1.Images.SetKeyName(69, "document_import.png")
        Me.ImageList1.Images.SetKeyName(70, "document_index.png")
        Me.ImageList1.Images.SetKeyName(71, "document_inspect.png")
        Me.ImageList1.Images.SetKeyName(72, "document_inspector.png")
        Me.ImageList1.Images.SetKeyName(73, "document_layout.png")
        Me.ImageList1.Images.SetKeyName(74, "document_mark_as_final.png")
        Me.ImageList1.Images.SetKeyName(75, "document_move.png")
        Me.ImageList1.Images.SetKeyName(76, "document_notes.png")
        Me.ImageList1.Images.SetKeyName(77, "active_sessions.png")
        Me.ImageList1.Images.SetKeyName(78, "cake.png")
        Me.ImageList1.Images.SetKeyName(79, "candle.png")
        Me.ImageList1.Images.SetKeyName(80, "christmas_tree.png")
        Me.ImageList1.Images.SetKeyName(81, "church.png")
        Me.ImageList1.Images.SetKeyName(82, "clock_edit.png")
        Me.ImageList1.Images.SetKeyName(83, "clock_error.png")
        Me.ImageList1.Images.SetKeyName(84, "clock_history_frame.png")
        Me.ImageList1.Images.SetKeyName(85, "clock_red.png")
        Me.ImageList1.Images.SetKeyName(86, "clock_select_remain.png")
        Me.ImageList1.Images.SetKeyName(87, "construction.png")
        Me.ImageList1.Images.SetKeyName(88, "cup.png")
        Me.ImageList1.Images.SetKeyName(89, "health.png")
        Me.ImageList1.Images.SetKeyName(90, "book.png")
        Me.ImageList1.Images.SetKeyName(91, "book_add.png")
        Me.ImageList1.Images.SetKeyName(92, "book_addresses.png")
        Me.ImageList1.Images.SetKeyName(93, "book_delete.png")
        Me.ImageList1.Images.SetKeyName(94, "book_edit.png")
        Me.ImageList1.Images.SetKeyName(95, "book_error.png")
        Me.ImageList1.Images.SetKeyName(96, "book_key.png")
        Me.ImageList1.Images.SetKeyName(97, "book_open.png")
        Me.ImageList1.Images.SetKeyName(98, "book_picture.png")
        Me.ImageList1.Images.SetKeyName(99, "book_spelling.png")
        Me.ImageList1.Images.SetKeyName(100, "cheque.png")
        Me.ImageList1.Images.SetKeyName(101, "printer.png")
        Me.ImageList1.Images.SetKeyName(102, "printer_add.png")
        Me.ImageList1.Images.SetKeyName(103, "printer_delete.png")
        Me.ImageList1.Images.SetKeyName(104, "printer_empty.png")
        Me.ImageList1.Images.SetKeyName(105, "printer_error.png")
        Me.ImageList1.Images.SetKeyName(106, "application_form.png")
        Me.ImageList1.Images.SetKeyName(107, "report.png")
        Me.ImageList1.Images.SetKeyName(108, "report_add.png")
        Me.ImageList1.Images.SetKeyName(109, "report_delete.png")
        Me.ImageList1.Images.SetKeyName(110, "report_disk.png")
        Me.ImageList1.Images.SetKeyName(111, "report_edit.png")
        Me.ImageList1.Images.SetKeyName(112, "report_go.png")
        Me.ImageList1.Images.SetKeyName(113, "report_key.png")
        Me.ImageList1.Images.SetKeyName(114, "report_link.png")
        Me.ImageList1.Images.SetKeyName(115, "report_magnify.png")
        Me.ImageList1.Images.SetKeyName(116, "report_picture.png")
        Me.ImageList1.Images.SetKeyName(117, "table_go.png")
        Me.ImageList1.Images.SetKeyName(118, "table_money.png")
        Me.ImageList1.Images.SetKeyName(119, "table.png")
        Me.ImageList1.Images.SetKeyName(120, "table_chart.png")
        Me.ImageList1.Images.SetKeyName(121, "table_excel.png")
        Me.ImageList1.Images.SetKeyName(122, "table_export.png")
        Me.ImageList1.Images.SetKeyName(123, "table_gear.png")
        Me.ImageList1.Images.SetKeyName(124, "table_import.png")
        Me.ImageList1.Images.SetKeyName(125, "table_insert.png")
        Me.ImageList1.Images.SetKeyName(126, "table_key.png")
        Me.ImageList1.Images.SetKeyName(127, "table_lightning.png")
        Me.ImageList1.Images.SetKeyName(128, "table_link.png")
        Me.ImageList1.Images.SetKeyName(129, "table_multiple.png")
        Me.ImageList1.Images.SetKeyName(130, "table_paint_can.png")
        Me.ImageList1.Images.SetKeyName(131, "table_refresh.png")
        Me.ImageList1.Images.SetKeyName(132, "table_relationship.png")
        Me.ImageList1.Images.SetKeyName(133, "table_save.png")
        Me.ImageList1.Images.SetKeyName(134, "table_select.png")
        Me.ImageList1.Images.SetKeyName(135, "table_sheet.png")
        Me.ImageList1.Images.SetKeyName(136, "table_sort.png")
        Me.ImageList1.Images.SetKeyName(137, "table_sum.png")
        Me.ImageList1.Images.SetKeyName(138, "table_tab.png")
        Me.ImageList1.Images.SetKeyName(139, "table_tab_search.png")
        Me.ImageList1.Images.SetKeyName(140, "cd.png")
        Me.ImageList1.Images.SetKeyName(141, "cd_eject.png")
        Me.ImageList1.Images.SetKeyName(142, "computer.png")
        Me.ImageList1.Images.SetKeyName(143, "cd_burn.png")
        Me.ImageList1.Images.SetKeyName(144, "directory_listing.png")
        Me.ImageList1.Images.SetKeyName(145, "document_index.png")
        Me.ImageList1.Images.SetKeyName(146, "calculator.png")
        Me.ImageList1.Images.SetKeyName(147, "key.png")
        Me.ImageList1.Images.SetKeyName(148, "help.png")
        Me.ImageList1.Images.SetKeyName(149, "folder_brick.png")
        Me.ImageList1.Images.SetKeyName(150, "database_error.png")
        Me.ImageList1.Images.SetKeyName(151, "database_gear.png")
        Me.ImageList1.Images.SetKeyName(152, "database_lightning.png")
        Me.ImageList1.Images.SetKeyName(153, "database_link.png")
        Me.ImageList1.Images.SetKeyName(154, "database_refresh.png")
        Me.ImageList1.Images.SetKeyName(155, "database_save.png")
        Me.ImageList1.Images.SetKeyName(156, "database_server.png")
        '
        '_FrmMain_Toolbars_Dock_Area_Right
        '
        Me._FrmMain_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMain_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmMain_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmMain_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMain_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._FrmMain_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1142, 162)
        Me._FrmMain_Toolbars_Dock_Area_Right.Name = "_FrmMain_Toolbars_Dock_Area_Right"
        Me._FrmMain_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 512)
        Me._FrmMain_Toolbars_Dock_Area_Right.ToolbarsManager = Me.ToolbarStrip
        '
        'ToolbarStrip
        '
        Me.ToolbarStrip.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[True]
        Me.ToolbarStrip.DockWithinContainer = Me
        Me.ToolbarStrip.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.ToolbarStrip.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedLeftAndRightFixed
        Me.ToolbarStrip.ImageListSmall = Me.ImageList1
        Me.ToolbarStrip.Office2007UICompatibility = False
        Me.ToolbarStrip.Ribbon.ApplicationMenu.ToolAreaLeft.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5})
        Me.ToolbarStrip.Ribbon.FileMenuButtonCaption = ""
        Me.ToolbarStrip.Ribbon.FileMenuButtonCaptionVisible = False
        Me.ToolbarStrip.Ribbon.FileMenuStyle = Infragistics.Win.UltraWinToolbars.FileMenuStyle.[Default]
        RibbonTab1.Caption = "Archivo"
        RibbonGroup1.Caption = ""
        ButtonTool6.InstanceProps.IsFirstInGroup = True
        ButtonTool6.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool7.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool8.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool9.InstanceProps.IsFirstInGroup = True
        ButtonTool9.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool10.InstanceProps.IsFirstInGroup = True
        ButtonTool10.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10})
        RibbonTab1.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup1})
        RibbonTab2.Caption = "Empleados"
        RibbonGroup2.Caption = "Empleados"
        ButtonTool11.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool11})
        RibbonGroup3.Caption = "Información"
        ButtonTool12.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool12})
        RibbonGroup4.Caption = "Nóminas"
        ButtonTool13.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool13})
        RibbonGroup5.Caption = "Ajustes"
        ButtonTool14.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool15.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool16.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool17.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool14, ButtonTool15, ButtonTool16, ButtonTool17})
        RibbonTab2.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup2, RibbonGroup3, RibbonGroup4, RibbonGroup5})
        RibbonTab3.Caption = "Nóminas"
        RibbonGroup6.Caption = "Nóminas"
        ButtonTool18.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup6.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool18})
        RibbonGroup7.Caption = "Información"
        ButtonTool19.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool20.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup7.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool19, ButtonTool20})
        RibbonGroup8.Caption = "Impresión"
        ButtonTool21.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool22.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool23.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup8.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool21, ButtonTool22, ButtonTool23})
        RibbonGroup9.Caption = "Herramientas"
        ButtonTool24.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool25.InstanceProps.IsFirstInGroup = True
        ButtonTool25.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup9.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool24, ButtonTool25})
        RibbonTab3.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup6, RibbonGroup7, RibbonGroup8, RibbonGroup9})
        RibbonTab4.Caption = "Contribuciones"
        RibbonGroup10.Caption = "Ajustes Mensuales"
        ButtonTool26.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup10.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool26})
        RibbonGroup11.Caption = "Ajustes Trimestrales / Anuales"
        PopupMenuTool1.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        PopupMenuTool2.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        PopupMenuTool3.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup11.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool2, PopupMenuTool3})
        RibbonGroup12.Caption = "Ajustes Globales"
        ButtonTool27.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup12.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool27})
        RibbonGroup13.Caption = "Final del Año"
        ButtonTool28.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool29.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup13.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool28, ButtonTool29})
        RibbonTab4.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup10, RibbonGroup11, RibbonGroup12, RibbonGroup13})
        RibbonTab5.Caption = "Informes"
        RibbonGroup14.Caption = "Nóminas"
        ButtonTool30.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool31.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool32.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool33.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup14.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool30, ButtonTool31, ButtonTool32, ButtonTool33})
        RibbonGroup15.Caption = "Totales"
        ButtonTool34.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool35.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup15.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool34, ButtonTool35})
        RibbonTab5.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup14, RibbonGroup15})
        RibbonTab6.Caption = "Mantenimiento"
        RibbonGroup16.Caption = "Ajustes"
        ButtonTool36.InstanceProps.IsFirstInGroup = True
        ButtonTool36.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool37.InstanceProps.IsFirstInGroup = True
        ButtonTool37.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool38.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup16.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool36, ButtonTool37, ButtonTool38})
        RibbonGroup17.Caption = "Configuración"
        ButtonTool39.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup17.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool39})
        RibbonGroup18.Caption = "Mantenimiento"
        ButtonTool40.InstanceProps.IsFirstInGroup = True
        ButtonTool40.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool41.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool42.InstanceProps.IsFirstInGroup = True
        ButtonTool42.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool43.InstanceProps.IsFirstInGroup = True
        ButtonTool43.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool44.InstanceProps.IsFirstInGroup = True
        ButtonTool44.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool45.InstanceProps.IsFirstInGroup = True
        ButtonTool45.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup18.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool40, ButtonTool41, ButtonTool42, ButtonTool43, ButtonTool44, ButtonTool45})
        RibbonTab6.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup16, RibbonGroup17, RibbonGroup18})
        RibbonTab7.Caption = "Preferencias"
        RibbonGroup19.Caption = "Ajustes"
        ButtonTool46.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool46.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup19.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool46})
        RibbonGroup20.Caption = "Impresión"
        ButtonTool47.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool48.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup20.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool47, ButtonTool48})
        RibbonTab7.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup19, RibbonGroup20})
        RibbonTab8.Caption = "Auditoría"
        Me.ToolbarStrip.Ribbon.NonInheritedRibbonTabs.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonTab() {RibbonTab1, RibbonTab2, RibbonTab3, RibbonTab4, RibbonTab5, RibbonTab6, RibbonTab7, RibbonTab8})
        LabelTool1.InstanceProps.RecentlyUsed = False
        PopupMenuTool4.InstanceProps.IsFirstInGroup = True
        Me.ToolbarStrip.Ribbon.TabItemToolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {LabelTool1, ButtonTool49, PopupMenuTool4, ButtonTool50, ButtonTool51, ButtonTool52})
        Me.ToolbarStrip.Ribbon.Visible = True
        Me.ToolbarStrip.SettingsKey = "MdiMain.MenuStrip"
        Me.ToolbarStrip.ShowFullMenusDelay = 0
        Me.ToolbarStrip.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2010
        PopupMenuTool5.SharedPropsInternal.Caption = "&Archivos"
        PopupMenuTool5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool53, ButtonTool54, ButtonTool55, ButtonTool56, ButtonTool57})
        ButtonTool58.SharedPropsInternal.Caption = "Abrir Compañia"
        ButtonTool59.SharedPropsInternal.Caption = "Crear Compañia"
        ButtonTool60.SharedPropsInternal.Caption = "Editar Compañia"
        ButtonTool61.SharedPropsInternal.Caption = "Cerrar Compañia"
        ButtonTool62.SharedPropsInternal.Caption = "Borrar Compañia Existente"
        PopupMenuTool6.SharedPropsInternal.Caption = "&Empleados"
        PopupMenuTool6.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool63, ButtonTool64, ButtonTool65, ButtonTool66, ButtonTool67, ButtonTool68})
        ButtonTool69.SharedPropsInternal.Caption = "Crear Editar Inactivar"
        ButtonTool70.SharedPropsInternal.Caption = "Datos Personales"
        ButtonTool71.SharedPropsInternal.Caption = "Mostrar Nominas"
        ButtonTool72.SharedPropsInternal.Caption = "Vacaciones Enfermedad"
        ButtonTool73.SharedPropsInternal.Caption = "Bono Navidad"
        ButtonTool74.SharedPropsInternal.Caption = "Horas Trabajadas"
        PopupMenuTool7.SharedPropsInternal.Caption = "&Nóminas"
        PopupMenuTool7.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool75, ButtonTool76, ButtonTool77, ButtonTool78, ButtonTool79, ButtonTool80, ButtonTool81, ButtonTool82})
        ButtonTool83.SharedPropsInternal.Caption = "Crear Editar Nóminas"
        ButtonTool84.SharedPropsInternal.Caption = "Mostrar Nóminas Trabajadas"
        ButtonTool85.SharedPropsInternal.Caption = "Totales Por Cada Nóminas"
        ButtonTool86.SharedPropsInternal.Caption = "Imprimir Cheques De Nominas"
        ButtonTool87.SharedPropsInternal.Caption = "Imprimir Comprobantes Pagos"
        ButtonTool88.SharedPropsInternal.Caption = "Borrar Nóminas Existente"
        ButtonTool89.SharedPropsInternal.Caption = "Alterar Fecha De Nóminas Trabajadas"
        ButtonTool90.SharedPropsInternal.Caption = "Correr Interface Con Quickbooks"
        PopupMenuTool8.SharedPropsInternal.Caption = "Contribuciones"
        PopupMenuTool8.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool91, ButtonTool92, ButtonTool93, ButtonTool94, ButtonTool95})
        ButtonTool96.SharedPropsInternal.Caption = "Contribuciones Mensuales"
        ButtonTool97.SharedPropsInternal.Caption = "Planillas Anuales"
        ButtonTool98.SharedPropsInternal.Caption = "Pagos Mensuales Trimestrales Anuales"
        ButtonTool99.SharedPropsInternal.Caption = "Forma499"
        ButtonTool100.SharedPropsInternal.Caption = "FormaW3c"
        PopupMenuTool9.SharedPropsInternal.Caption = "Informes"
        PopupMenuTool9.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool101, ButtonTool102, ButtonTool103, ButtonTool104})
        ButtonTool105.SharedPropsInternal.Caption = "Cheques Impresos"
        ButtonTool106.SharedPropsInternal.Caption = "Retenciones De Nominas"
        ButtonTool107.SharedPropsInternal.Caption = "Deducciones De Nominas"
        ButtonTool108.SharedPropsInternal.Caption = "Totales Anuales"
        PopupMenuTool10.SharedPropsInternal.Caption = "Mantenimiento"
        PopupMenuTool10.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool109, ButtonTool110, ButtonTool111, ButtonTool112, ButtonTool113, ButtonTool114})
        ButtonTool115.SharedPropsInternal.Caption = "Editar Tabla Porcientos Retencion"
        ButtonTool116.SharedPropsInternal.Caption = "Editar Tabla Vacaciones Enfermedad"
        ButtonTool117.SharedPropsInternal.Caption = "Configurar Cheques PreImpresos"
        ButtonTool118.SharedPropsInternal.Caption = "Mantenimiento"
        ButtonTool119.SharedPropsInternal.Caption = "HacerBackup"
        ButtonTool120.SharedPropsInternal.Caption = "Restaurar Backup"
        LabelTool2.SharedPropsInternal.Spring = True
        Appearance1.Image = "calculator.png"
        ButtonTool121.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        ButtonTool121.SharedPropsInternal.Caption = "Calculadora"
        ButtonTool121.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        PopupMenuTool11.SharedPropsInternal.Caption = "Preferencias"
        PopupMenuTool11.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool122, ButtonTool123, ButtonTool124, ButtonTool125, ButtonTool126, ButtonTool127, ButtonTool128, PopupMenuTool12})
        ButtonTool129.SharedPropsInternal.Caption = "Acerca"
        ButtonTool129.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool130.SharedPropsInternal.Caption = "Ayuda"
        ButtonTool130.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool131.SharedPropsInternal.Caption = "CerrarVentanas"
        ButtonTool132.SharedPropsInternal.Caption = "Contrasena"
        ButtonTool133.SharedPropsInternal.Caption = "Re Iniciar Archivos"
        ButtonTool134.SharedPropsInternal.Caption = "Escoger Folder para PDF"
        ButtonTool135.SharedPropsInternal.Caption = "Reset A Fecha Más Antigua"
        ButtonTool136.SharedPropsInternal.Caption = "Imprimir Solicitud De Ingreso"
        ButtonTool137.SharedPropsInternal.Caption = "Imprimir Certificado De Extension"
        ButtonTool138.SharedPropsInternal.Caption = "Entrar Proxys Para Los Updates"
        ButtonTool139.SharedPropsInternal.Caption = "Entrar Datos De Especialista"
        PopupMenuTool13.SharedPropsInternal.Caption = "Colores"
        PopupMenuTool13.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool140, ButtonTool141, ButtonTool142})
        ButtonTool143.SharedPropsInternal.Caption = "Flat Nature"
        ButtonTool144.SharedPropsInternal.Caption = "Office2010"
        ButtonTool145.SharedPropsInternal.Caption = "Red"
        Appearance2.Image = "database_add.png"
        ButtonTool146.SharedPropsInternal.AppearancesLarge.Appearance = Appearance2
        ButtonTool146.SharedPropsInternal.Caption = "Crear Compañia"
        Appearance3.Image = "database.png"
        ButtonTool147.SharedPropsInternal.AppearancesLarge.Appearance = Appearance3
        Appearance4.Image = "Document Blank-01.png"
        ButtonTool147.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool147.SharedPropsInternal.Caption = "Abrir Compañia"
        ButtonTool147.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Appearance5.Image = "database_connect.png"
        ButtonTool148.SharedPropsInternal.AppearancesLarge.Appearance = Appearance5
        ButtonTool148.SharedPropsInternal.Caption = "Cerrar Compañia"
        Appearance6.Image = "database_delete.png"
        ButtonTool149.SharedPropsInternal.AppearancesLarge.Appearance = Appearance6
        ButtonTool149.SharedPropsInternal.Caption = "Borrar Compañia Existente"
        Appearance7.Image = "administrator.png"
        ButtonTool150.SharedPropsInternal.AppearancesLarge.Appearance = Appearance7
        Appearance8.Image = "user_add.png"
        ButtonTool150.SharedPropsInternal.AppearancesSmall.Appearance = Appearance8
        ButtonTool150.SharedPropsInternal.Caption = "Trabajar Récords"
        ButtonTool151.SharedPropsInternal.Caption = "Editar"
        Appearance9.Image = "user_edit.png"
        ButtonTool152.SharedPropsInternal.AppearancesLarge.Appearance = Appearance9
        Appearance10.Image = "user_edit.png"
        ButtonTool152.SharedPropsInternal.AppearancesSmall.Appearance = Appearance10
        ButtonTool152.SharedPropsInternal.Caption = "Editar"
        Appearance11.Image = "user_delete.png"
        ButtonTool153.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11
        ButtonTool153.SharedPropsInternal.Caption = "Invalidar"
        ButtonTool154.SharedPropsInternal.Caption = "StateButtonTool1"
        Appearance12.Image = "client_account_template.png"
        StateButtonTool1.SharedPropsInternal.AppearancesLarge.Appearance = Appearance12
        StateButtonTool1.SharedPropsInternal.Caption = "Datos Personalesold"
        Appearance13.Image = "document_editing.png"
        StateButtonTool2.SharedPropsInternal.AppearancesLarge.Appearance = Appearance13
        StateButtonTool2.SharedPropsInternal.Caption = "Mostrar Nóminasold"
        Appearance14.Image = "health.png"
        ButtonTool155.SharedPropsInternal.AppearancesSmall.Appearance = Appearance14
        ButtonTool155.SharedPropsInternal.Caption = "Vacaciones/Enfermedad"
        Appearance15.Image = "christmas_tree.png"
        ButtonTool156.SharedPropsInternal.AppearancesSmall.Appearance = Appearance15
        ButtonTool156.SharedPropsInternal.Caption = "Bono Navidad"
        Appearance16.Image = "clock_select_remain.png"
        ButtonTool157.SharedPropsInternal.AppearancesSmall.Appearance = Appearance16
        ButtonTool157.SharedPropsInternal.Caption = "Horas Trabajadas"
        Appearance17.Image = "report.png"
        ButtonTool158.SharedPropsInternal.AppearancesLarge.Appearance = Appearance17
        Appearance18.Image = "page_add.png"
        ButtonTool158.SharedPropsInternal.AppearancesSmall.Appearance = Appearance18
        ButtonTool158.SharedPropsInternal.Caption = "Agregar Editar Borrar"
        Appearance19.Image = "page_edit.png"
        ButtonTool159.SharedPropsInternal.AppearancesSmall.Appearance = Appearance19
        ButtonTool159.SharedPropsInternal.Caption = "Editar"
        Appearance20.Image = "document_comment_above.png"
        ButtonTool160.SharedPropsInternal.AppearancesLarge.Appearance = Appearance20
        ButtonTool160.SharedPropsInternal.Caption = "Mostrar Nóminas Trabajadas"
        Appearance21.Image = "document_comments.png"
        ButtonTool161.SharedPropsInternal.AppearancesLarge.Appearance = Appearance21
        ButtonTool161.SharedPropsInternal.Caption = "Totales por cada Nómina"
        ButtonTool162.SharedPropsInternal.Caption = "Borrar"
        Appearance22.Image = "page_delete.png"
        ButtonTool163.SharedPropsInternal.AppearancesSmall.Appearance = Appearance22
        ButtonTool163.SharedPropsInternal.Caption = "Eliminar"
        Appearance23.Image = "cheque.png"
        ButtonTool164.SharedPropsInternal.AppearancesLarge.Appearance = Appearance23
        ButtonTool164.SharedPropsInternal.Caption = "Imprimir Cheques o Comprobantes de Nómina"
        Appearance24.Image = "printer.png"
        ButtonTool165.SharedPropsInternal.AppearancesLarge.Appearance = Appearance24
        ButtonTool165.SharedPropsInternal.Caption = "Imprimir Comprobantes de Pago"
        Appearance25.Image = "document_comment_behind.png"
        ButtonTool166.SharedPropsInternal.AppearancesLarge.Appearance = Appearance25
        ButtonTool166.SharedPropsInternal.Caption = "Alterar Fecha de Nóminas Trabajadas"
        Appearance26.Image = "application_form.png"
        ButtonTool167.SharedPropsInternal.AppearancesLarge.Appearance = Appearance26
        ButtonTool167.SharedPropsInternal.Caption = "Correr Interface con Quickbooks"
        Appearance27.Image = "book_open.png"
        ButtonTool168.SharedPropsInternal.AppearancesLarge.Appearance = Appearance27
        ButtonTool168.SharedPropsInternal.Caption = "Contribuciones Mensuales "
        Appearance28.Image = "report.png"
        ButtonTool169.SharedPropsInternal.AppearancesLarge.Appearance = Appearance28
        ButtonTool169.SharedPropsInternal.Caption = "Pagos Mensuales / Trimestrales / Anuales"
        Appearance29.Image = "document_mark_as_final.png"
        ButtonTool170.SharedPropsInternal.AppearancesLarge.Appearance = Appearance29
        Appearance30.Image = "document_mark_as_final.png"
        ButtonTool170.SharedPropsInternal.AppearancesSmall.Appearance = Appearance30
        ButtonTool170.SharedPropsInternal.Caption = "Forma W2"
        Appearance31.Image = "document_mark_as_final.png"
        ButtonTool171.SharedPropsInternal.AppearancesSmall.Appearance = Appearance31
        ButtonTool171.SharedPropsInternal.Caption = "Forma W3c"
        Appearance32.Image = "cheque.png"
        ButtonTool172.SharedPropsInternal.AppearancesLarge.Appearance = Appearance32
        ButtonTool172.SharedPropsInternal.Caption = "Cheques Impresos"
        Appearance33.Image = "table_go.png"
        ButtonTool173.SharedPropsInternal.AppearancesLarge.Appearance = Appearance33
        ButtonTool173.SharedPropsInternal.Caption = "Retenciones de Nóminas"
        Appearance34.Image = "table_money.png"
        ButtonTool174.SharedPropsInternal.AppearancesLarge.Appearance = Appearance34
        ButtonTool174.SharedPropsInternal.Caption = "Deducciones de Nóminas"
        Appearance35.Image = "book_spelling.png"
        ButtonTool175.SharedPropsInternal.AppearancesLarge.Appearance = Appearance35
        ButtonTool175.SharedPropsInternal.Caption = "Totales Anuales"
        Appearance36.Image = "table_chart.png"
        ButtonTool176.SharedPropsInternal.AppearancesLarge.Appearance = Appearance36
        ButtonTool176.SharedPropsInternal.Caption = "Tabla Porcientos Retencion"
        Appearance37.Image = "table_multiple.png"
        ButtonTool177.SharedPropsInternal.AppearancesLarge.Appearance = Appearance37
        ButtonTool177.SharedPropsInternal.Caption = "Tabla Vacaciones y Enfermedad"
        Appearance38.Image = "cheque.png"
        ButtonTool178.SharedPropsInternal.AppearancesLarge.Appearance = Appearance38
        ButtonTool178.SharedPropsInternal.Caption = "Configurar Cheques y Comprobantes"
        Appearance39.Image = "computer.png"
        ButtonTool179.SharedPropsInternal.AppearancesLarge.Appearance = Appearance39
        ButtonTool179.SharedPropsInternal.Caption = "Mantenimiento"
        Appearance40.Image = "cd_burn.png"
        ButtonTool180.SharedPropsInternal.AppearancesLarge.Appearance = Appearance40
        ButtonTool180.SharedPropsInternal.Caption = "Hacer Backup"
        Appearance41.Image = "cd_eject.png"
        ButtonTool181.SharedPropsInternal.AppearancesLarge.Appearance = Appearance41
        ButtonTool181.SharedPropsInternal.Caption = "Restaurar Backup"
        Appearance42.Image = "table_refresh.png"
        ButtonTool182.SharedPropsInternal.AppearancesLarge.Appearance = Appearance42
        ButtonTool182.SharedPropsInternal.Caption = "Reiniciar Base Datos"
        Appearance43.Image = "folder_edit.png"
        ButtonTool183.SharedPropsInternal.AppearancesLarge.Appearance = Appearance43
        ButtonTool183.SharedPropsInternal.Caption = "Escoger Folder para PDF"
        Appearance44.Image = "clock_history_frame.png"
        ButtonTool184.SharedPropsInternal.AppearancesLarge.Appearance = Appearance44
        ButtonTool184.SharedPropsInternal.Caption = "Reset a fecha mas antigua"
        Appearance45.Image = "active_sessions.png"
        ButtonTool185.SharedPropsInternal.AppearancesLarge.Appearance = Appearance45
        ButtonTool185.SharedPropsInternal.Caption = "Entrar Proxys para los updates"
        Appearance46.Image = "administrator.png"
        ButtonTool186.SharedPropsInternal.AppearancesLarge.Appearance = Appearance46
        ButtonTool186.SharedPropsInternal.Caption = "Entrar datos de especialista"
        Appearance47.Image = "directory_listing.png"
        ButtonTool187.SharedPropsInternal.AppearancesLarge.Appearance = Appearance47
        ButtonTool187.SharedPropsInternal.Caption = "Imprimir Solicitud de Ingreso"
        Appearance48.Image = 145
        ButtonTool188.SharedPropsInternal.AppearancesLarge.Appearance = Appearance48
        ButtonTool188.SharedPropsInternal.Caption = "Imprimir Certificado de Extensión"
        Appearance49.Image = "help.png"
        ButtonTool189.SharedPropsInternal.AppearancesSmall.Appearance = Appearance49
        ButtonTool189.SharedPropsInternal.Caption = "Ayuda"
        ButtonTool189.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Appearance50.Image = "document_info.png"
        ButtonTool190.SharedPropsInternal.AppearancesSmall.Appearance = Appearance50
        ButtonTool190.SharedPropsInternal.Caption = "Acerca"
        ButtonTool190.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Appearance51.Image = "calculator.png"
        ButtonTool191.SharedPropsInternal.AppearancesLarge.Appearance = Appearance51
        Appearance52.Image = "calculator.png"
        ButtonTool191.SharedPropsInternal.AppearancesSmall.Appearance = Appearance52
        ButtonTool191.SharedPropsInternal.Caption = "Calculadora"
        Appearance53.Image = "key.png"
        ButtonTool192.SharedPropsInternal.AppearancesSmall.Appearance = Appearance53
        ButtonTool192.SharedPropsInternal.Caption = "Contraseña"
        ButtonTool192.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Appearance54.Image = "report_delete.png"
        ButtonTool193.SharedPropsInternal.AppearancesLarge.Appearance = Appearance54
        ButtonTool193.SharedPropsInternal.Caption = "Borrar Múltiples Nominas"
        Appearance55.Image = "table_money.png"
        ButtonTool194.SharedPropsInternal.AppearancesLarge.Appearance = Appearance55
        ButtonTool194.SharedPropsInternal.Caption = "Pago Directo"
        Appearance56.Image = "table_multiple.png"
        PopupMenuTool14.SharedPropsInternal.AppearancesLarge.Appearance = Appearance56
        PopupMenuTool14.SharedPropsInternal.Caption = "Planillas Trimestrales"
        ButtonTool195.InstanceProps.RecentlyUsed = False
        PopupMenuTool14.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool195, ButtonTool196, ButtonTool197, ButtonTool198})
        ButtonTool199.SharedPropsInternal.Caption = "941PR Seguro Social"
        ButtonTool200.SharedPropsInternal.Caption = "499 - R1-B(Inc Tx)"
        ButtonTool201.SharedPropsInternal.Caption = "Desempleo e Incapacidad"
        ButtonTool202.SharedPropsInternal.Caption = "Seguro Choferil"
        Appearance57.Image = "book_spelling.png"
        PopupMenuTool15.SharedPropsInternal.AppearancesLarge.Appearance = Appearance57
        PopupMenuTool15.SharedPropsInternal.Caption = "Planillas Anuales"
        PopupMenuTool15.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool203, ButtonTool204, ButtonTool205, ButtonTool206})
        ButtonTool207.SharedPropsInternal.Caption = "Fondo Seguro Estado"
        ButtonTool208.SharedPropsInternal.Caption = "940PR F.U.T.A."
        ButtonTool209.SharedPropsInternal.Caption = "943PR Seguro Social Agrícola"
        ButtonTool210.SharedPropsInternal.Caption = "944-PR Seguro Social/SP"
        Appearance58.Image = "folder.png"
        ButtonTool211.SharedPropsInternal.AppearancesLarge.Appearance = Appearance58
        ButtonTool211.SharedPropsInternal.Caption = "Abrir Compañia"
        Appearance59.Image = "folder_add.png"
        ButtonTool212.SharedPropsInternal.AppearancesLarge.Appearance = Appearance59
        ButtonTool212.SharedPropsInternal.Caption = "Crear / Editar Compañia"
        Appearance60.Image = "folder_edit.png"
        ButtonTool213.SharedPropsInternal.AppearancesLarge.Appearance = Appearance60
        ButtonTool213.SharedPropsInternal.Caption = "Abrir Compañia"
        Appearance61.Image = "folder_brick.png"
        ButtonTool214.SharedPropsInternal.AppearancesLarge.Appearance = Appearance61
        ButtonTool214.SharedPropsInternal.Caption = "Cerrar Compañia"
        Appearance62.Image = "folder_delete.png"
        ButtonTool215.SharedPropsInternal.AppearancesLarge.Appearance = Appearance62
        ButtonTool215.SharedPropsInternal.Caption = "Borrar Compañia Existente"
        Appearance63.Image = "database_refresh.png"
        ButtonTool216.SharedPropsInternal.AppearancesLarge.Appearance = Appearance63
        ButtonTool216.SharedPropsInternal.Caption = "Verificar Base de Datos"
        Appearance64.Image = "database_gear.png"
        ButtonTool217.SharedPropsInternal.AppearancesLarge.Appearance = Appearance64
        ButtonTool217.SharedPropsInternal.Caption = "Reconstruir Base de Datos"
        Appearance65.Image = "database_server.png"
        ButtonTool218.SharedPropsInternal.AppearancesLarge.Appearance = Appearance65
        ButtonTool218.SharedPropsInternal.Caption = "Condensar la Data"
        ControlContainerTool1.SharedPropsInternal.Caption = "ImpDatosEsp"
        ButtonTool219.SharedPropsInternal.Caption = "ButtonTool2"
        ButtonTool220.SharedPropsInternal.Caption = "ButtonTool3"
        ComboBoxTool1.SharedPropsInternal.CustomizerCaption = "Preferencias"
        ComboBoxTool1.ValueList = ValueList1
        ComboBoxTool2.SharedPropsInternal.Caption = "cb2"
        ComboBoxTool2.SharedPropsInternal.CustomizerCaption = "Preferencias"
        ComboBoxTool2.ValueList = ValueList2
        Appearance66.Image = "report_magnify.png"
        ButtonTool221.SharedPropsInternal.AppearancesLarge.Appearance = Appearance66
        ButtonTool221.SharedPropsInternal.Caption = "Mostrar Otros"
        Appearance67.Image = "report_magnify.png"
        ButtonTool222.SharedPropsInternal.AppearancesLarge.Appearance = Appearance67
        ButtonTool222.SharedPropsInternal.Caption = "Otras Opciones"
        Appearance68.Image = "folder_edit.png"
        ButtonTool223.SharedPropsInternal.AppearancesLarge.Appearance = Appearance68
        ButtonTool223.SharedPropsInternal.Caption = "Abrir Compañía"
        Appearance69.Image = "folder_add.png"
        ButtonTool224.SharedPropsInternal.AppearancesLarge.Appearance = Appearance69
        ButtonTool224.SharedPropsInternal.Caption = "Crear/Editar Compañía"
        Appearance70.Image = "folder_add.png"
        ButtonTool225.SharedPropsInternal.AppearancesLarge.Appearance = Appearance70
        ButtonTool225.SharedPropsInternal.Caption = "Agregar, Editar y Borrar Compañía"
        Appearance71.Image = "folder_brick.png"
        ButtonTool226.SharedPropsInternal.AppearancesSmall.Appearance = Appearance71
        ButtonTool226.SharedPropsInternal.Caption = "Cerrar Compañía"
        ButtonTool226.SharedPropsInternal.CustomizerCaption = "Cerrar Compañía"
        Appearance72.Image = "folders.png"
        PopupMenuTool16.SharedPropsInternal.AppearancesSmall.Appearance = Appearance72
        PopupMenuTool16.SharedPropsInternal.Caption = "Windows"
        PopupMenuTool16.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        PopupMenuTool16.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {MdiWindowListTool1})
        MdiWindowListTool2.DisplayArrangeIconsCommand = Infragistics.Win.UltraWinToolbars.MdiWindowListCommandDisplayStyle.Never
        MdiWindowListTool2.DisplayCascadeCommand = Infragistics.Win.UltraWinToolbars.MdiWindowListCommandDisplayStyle.Never
        MdiWindowListTool2.DisplayCloseWindowsCommand = Infragistics.Win.UltraWinToolbars.MdiWindowListCommandDisplayStyle.Never
        MdiWindowListTool2.DisplayMinimizeCommand = Infragistics.Win.UltraWinToolbars.MdiWindowListCommandDisplayStyle.Never
        MdiWindowListTool2.DisplayTileHorizontalCommand = Infragistics.Win.UltraWinToolbars.MdiWindowListCommandDisplayStyle.Never
        MdiWindowListTool2.DisplayTileVerticalCommand = Infragistics.Win.UltraWinToolbars.MdiWindowListCommandDisplayStyle.Never
        MdiWindowListTool2.SharedPropsInternal.Caption = "MDIWindowListTool1"
        LabelTool3.SharedPropsInternal.Caption = New String(ChrW(160), 12)
        LabelTool3.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance73.Image = "document_inspector.png"
        ButtonTool227.SharedPropsInternal.AppearancesSmall.Appearance = Appearance73
        ButtonTool227.SharedPropsInternal.Caption = "ACERCA"
        ButtonTool227.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance74.Image = "table_refresh.png"
        ButtonTool228.SharedPropsInternal.AppearancesLarge.Appearance = Appearance74
        ButtonTool228.SharedPropsInternal.Caption = "Recibir Updates Automáticos"
        ButtonTool228.SharedPropsInternal.ToolTipText = " En este modo, no recibe updates automáticos"
        Appearance75.Image = "document_comment_behind.png"
        ButtonTool229.SharedPropsInternal.AppearancesSmall.Appearance = Appearance75
        ButtonTool229.SharedPropsInternal.Caption = "Lista Bancos"
        Appearance76.Image = "page_copy.png"
        ButtonTool230.SharedPropsInternal.AppearancesLarge.Appearance = Appearance76
        ButtonTool230.SharedPropsInternal.Caption = "499R-2 W-2 PR"
        Appearance77.Image = "page_edit.png"
        ButtonTool231.SharedPropsInternal.AppearancesLarge.Appearance = Appearance77
        ButtonTool231.SharedPropsInternal.Caption = "Forma W2c-PR"
        Appearance78.Image = "application_form.png"
        ButtonTool232.SharedPropsInternal.AppearancesLarge.Appearance = Appearance78
        ButtonTool232.SharedPropsInternal.Caption = "ACTIVAR"
        StateButtonTool3.SharedPropsInternal.Caption = "REGISTRAR     "
        StateButtonTool3.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance79.Image = "table_refresh.png"
        ButtonTool233.SharedPropsInternal.AppearancesLarge.Appearance = Appearance79
        ButtonTool233.SharedPropsInternal.Caption = "Desactivar esta Copia"
        Appearance80.Image = "database_server.png"
        ButtonTool234.SharedPropsInternal.AppearancesLarge.Appearance = Appearance80
        ButtonTool234.SharedPropsInternal.Caption = "Condensar Data"
        Appearance81.Image = "client_account_template.png"
        ButtonTool235.SharedPropsInternal.AppearancesLarge.Appearance = Appearance81
        ButtonTool235.SharedPropsInternal.Caption = "Datos Personales"
        Appearance82.Image = "document_editing.png"
        ButtonTool236.SharedPropsInternal.AppearancesLarge.Appearance = Appearance82
        ButtonTool236.SharedPropsInternal.Caption = "Mostrar Nominas"
        Appearance83.Image = "page_add.png"
        ButtonTool237.SharedPropsInternal.AppearancesLarge.Appearance = Appearance83
        ButtonTool237.SharedPropsInternal.Caption = "499R-2c W-2c PR"
        Appearance84.Image = "report_go.png"
        ButtonTool238.SharedPropsInternal.AppearancesLarge.Appearance = Appearance84
        ButtonTool238.SharedPropsInternal.Caption = "Pago Directo de Nóminas"
        Appearance85.Image = "book_edit.png"
        ButtonTool239.SharedPropsInternal.AppearancesLarge.Appearance = Appearance85
        ButtonTool239.SharedPropsInternal.Caption = "Clasificación Fondo"
        ButtonTool240.SharedPropsInternal.Caption = "Planillas Manuales"
        ButtonTool240.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Appearance86.Image = "document_editing.png"
        ButtonTool241.SharedPropsInternal.AppearancesLarge.Appearance = Appearance86
        Appearance87.Image = "document_notes.png"
        ButtonTool241.SharedPropsInternal.AppearancesSmall.Appearance = Appearance87
        ButtonTool241.SharedPropsInternal.Caption = "Reportar Problema"
        ButtonTool242.SharedPropsInternal.Caption = "941PR-X"
        ButtonTool243.SharedPropsInternal.Caption = "941PR-X Seg Social Corrección"
        Appearance88.Image = "table_insert.png"
        PopupMenuTool17.SharedPropsInternal.AppearancesLarge.Appearance = Appearance88
        PopupMenuTool17.SharedPropsInternal.Caption = "Corrección Planillas 94x"
        PopupMenuTool17.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool244, ButtonTool245, ButtonTool246})
        ButtonTool247.SharedPropsInternal.Caption = "941-X (PR)"
        ButtonTool248.SharedPropsInternal.Caption = "943-X (PR)"
        ButtonTool249.SharedPropsInternal.Caption = "944-X (PR)"
        PopupMenuTool18.SharedPropsInternal.Caption = "tollCorreccion"
        LabelTool5.SharedPropsInternal.Caption = "LabelNombreNeg"
        LabelTool5.SharedPropsInternal.CustomizerCaption = "NombreNeg"
        LabelTool5.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ControlContainerTool2.SharedPropsInternal.Caption = "ControlContainerTool1"
        ControlContainerTool3.SharedPropsInternal.Caption = "ControlContainerTool2"
        Appearance89.Image = "report_delete.png"
        ButtonTool250.SharedPropsInternal.AppearancesLarge.Appearance = Appearance89
        ButtonTool250.SharedPropsInternal.Caption = "Des"
        Appearance90.Image = "report_delete.png"
        ButtonTool251.SharedPropsInternal.AppearancesLarge.Appearance = Appearance90
        ButtonTool251.SharedPropsInternal.Caption = "Deshabilitar Trim"
        Appearance91.Image = "report_delete.png"
        ButtonTool252.SharedPropsInternal.AppearancesLarge.Appearance = Appearance91
        ButtonTool252.SharedPropsInternal.Caption = "Deshabilitar Trim"
        Appearance92.Image = "database_save.png"
        ButtonTool253.SharedPropsInternal.AppearancesLarge.Appearance = Appearance92
        ButtonTool253.SharedPropsInternal.Caption = "Desactivar Salvar Archivo Temp"
        Appearance93.Image = "database_delete.png"
        ButtonTool254.SharedPropsInternal.AppearancesLarge.Appearance = Appearance93
        ButtonTool254.SharedPropsInternal.Caption = "Desactivar Salvado Archivo Temporero"
        Appearance94.Image = "database_delete.png"
        ButtonTool255.SharedPropsInternal.AppearancesLarge.Appearance = Appearance94
        ButtonTool255.SharedPropsInternal.Caption = "Desactivar Salvar Archivo Temporero"
        ButtonTool256.SharedPropsInternal.Caption = "Tutoriales"
        ButtonTool256.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool257.SharedPropsInternal.Caption = "ButtonTool4"
        ButtonTool258.SharedPropsInternal.Caption = "RemotePC"
        Appearance95.Image = "health.png"
        ButtonTool259.SharedPropsInternal.AppearancesLarge.Appearance = Appearance95
        ButtonTool259.SharedPropsInternal.Caption = "Ayuda Remota"
        Appearance96.Image = "report_magnify.png"
        ButtonTool260.SharedPropsInternal.AppearancesLarge.Appearance = Appearance96
        ButtonTool260.SharedPropsInternal.Caption = "Préstamos Empleados"
        Appearance97.Image = "table_chart.png"
        ButtonTool261.SharedPropsInternal.AppearancesLarge.Appearance = Appearance97
        ButtonTool261.SharedPropsInternal.Caption = "Informe Préstamos"
        Appearance98.Image = "table_chart.png"
        ButtonTool262.SharedPropsInternal.AppearancesLarge.Appearance = Appearance98
        ButtonTool262.SharedPropsInternal.Caption = "Prestamos Empleados"
        Appearance99.Image = "client_account_template.png"
        ButtonTool263.SharedPropsInternal.AppearancesLarge.Appearance = Appearance99
        ButtonTool263.SharedPropsInternal.Caption = "Administrador"
        ButtonTool264.SharedPropsInternal.Caption = "Auditoria"
        ButtonTool264.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        LabelTool7.SharedPropsInternal.Caption = "                                       " & New String(ChrW(160), 6)
        LabelTool7.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Me.ToolbarStrip.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool5, ButtonTool58, ButtonTool59, ButtonTool60, ButtonTool61, ButtonTool62, PopupMenuTool6, ButtonTool69, ButtonTool70, ButtonTool71, ButtonTool72, ButtonTool73, ButtonTool74, PopupMenuTool7, ButtonTool83, ButtonTool84, ButtonTool85, ButtonTool86, ButtonTool87, ButtonTool88, ButtonTool89, ButtonTool90, PopupMenuTool8, ButtonTool96, ButtonTool97, ButtonTool98, ButtonTool99, ButtonTool100, PopupMenuTool9, ButtonTool105, ButtonTool106, ButtonTool107, ButtonTool108, PopupMenuTool10, ButtonTool115, ButtonTool116, ButtonTool117, ButtonTool118, ButtonTool119, ButtonTool120, LabelTool2, ButtonTool121, PopupMenuTool11, ButtonTool129, ButtonTool130, ButtonTool131, ButtonTool132, ButtonTool133, ButtonTool134, ButtonTool135, ButtonTool136, ButtonTool137, ButtonTool138, ButtonTool139, PopupMenuTool13, ButtonTool143, ButtonTool144, ButtonTool145, ButtonTool146, ButtonTool147, ButtonTool148, ButtonTool149, ButtonTool150, ButtonTool151, ButtonTool152, ButtonTool153, ButtonTool154, StateButtonTool1, StateButtonTool2, ButtonTool155, ButtonTool156, ButtonTool157, ButtonTool158, ButtonTool159, ButtonTool160, ButtonTool161, ButtonTool162, ButtonTool163, ButtonTool164, ButtonTool165, ButtonTool166, ButtonTool167, ButtonTool168, ButtonTool169, ButtonTool170, ButtonTool171, ButtonTool172, ButtonTool173, ButtonTool174, ButtonTool175, ButtonTool176, ButtonTool177, ButtonTool178, ButtonTool179, ButtonTool180, ButtonTool181, ButtonTool182, ButtonTool183, ButtonTool184, ButtonTool185, ButtonTool186, ButtonTool187, ButtonTool188, ButtonTool189, ButtonTool190, ButtonTool191, ButtonTool192, ButtonTool193, ButtonTool194, PopupMenuTool14, ButtonTool199, ButtonTool200, ButtonTool201, ButtonTool202, PopupMenuTool15, ButtonTool207, ButtonTool208, ButtonTool209, ButtonTool210, ButtonTool211, ButtonTool212, ButtonTool213, ButtonTool214, ButtonTool215, ButtonTool216, ButtonTool217, ButtonTool218, ControlContainerTool1, ButtonTool219, ButtonTool220, ComboBoxTool1, ComboBoxTool2, ButtonTool221, ButtonTool222, ButtonTool223, ButtonTool224, ButtonTool225, ButtonTool226, PopupMenuTool16, MdiWindowListTool2, LabelTool3, ButtonTool227, ButtonTool228, ButtonTool229, ButtonTool230, ButtonTool231, ButtonTool232, StateButtonTool3, ButtonTool233, ButtonTool234, ButtonTool235, ButtonTool236, ButtonTool237, ButtonTool238, ButtonTool239, LabelTool4, ButtonTool240, ButtonTool241, ButtonTool242, ButtonTool243, PopupMenuTool17, ButtonTool247, ButtonTool248, ButtonTool249, PopupMenuTool18, LabelTool5, ControlContainerTool2, ControlContainerTool3, LabelTool6, ButtonTool250, ButtonTool251, ButtonTool252, ButtonTool253, ButtonTool254, ButtonTool255, ButtonTool256, ButtonTool257, ButtonTool258, ButtonTool259, ButtonTool260, ButtonTool261, ButtonTool262, ButtonTool263, ButtonTool264, LabelTool7})
        '
        '_FrmMain_Toolbars_Dock_Area_Left
        '
        Me._FrmMain_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMain_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmMain_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmMain_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMain_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._FrmMain_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 162)
        Me._FrmMain_Toolbars_Dock_Area_Left.Name = "_FrmMain_Toolbars_Dock_Area_Left"
        Me._FrmMain_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 512)
        Me._FrmMain_Toolbars_Dock_Area_Left.ToolbarsManager = Me.ToolbarStrip
        '
        '_FrmMain_Toolbars_Dock_Area_Bottom
        '
        Me._FrmMain_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMain_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmMain_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmMain_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMain_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 674)
        Me._FrmMain_Toolbars_Dock_Area_Bottom.Name = "_FrmMain_Toolbars_Dock_Area_Bottom"
        Me._FrmMain_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1150, 0)
        Me._FrmMain_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.ToolbarStrip
        '
        '_FrmMain_Toolbars_Dock_Area_Top
        '
        Me._FrmMain_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMain_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmMain_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmMain_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMain_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmMain_Toolbars_Dock_Area_Top.Name = "_FrmMain_Toolbars_Dock_Area_Top"
        Me._FrmMain_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1150, 162)
        Me._FrmMain_Toolbars_Dock_Area_Top.ToolbarsManager = Me.ToolbarStrip
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(8, 162)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel1.Size = New System.Drawing.Size(1134, 512)
        Me.Panel1.TabIndex = 15
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Moccasin
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Location = New System.Drawing.Point(313, 63)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(622, 393)
        Me.Panel2.TabIndex = 576
        Me.Panel2.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.LightGreen
        Me.Panel3.Controls.Add(Me.bt2)
        Me.Panel3.Controls.Add(Me.tb01)
        Me.Panel3.Controls.Add(Me.bt1)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Controls.Add(Me.rich01)
        Me.Panel3.Controls.Add(Me.Label23)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.tb02)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Location = New System.Drawing.Point(9, 8)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(604, 376)
        Me.Panel3.TabIndex = 577
        '
        'bt2
        '
        Me.bt2.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.bt2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bt2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.PaleGreen
        Me.bt2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumSeaGreen
        Me.bt2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt2.ForeColor = System.Drawing.Color.Black
        Me.bt2.Location = New System.Drawing.Point(471, 326)
        Me.bt2.Name = "bt2"
        Me.bt2.Size = New System.Drawing.Size(88, 26)
        Me.bt2.TabIndex = 1814
        Me.bt2.TabStop = False
        Me.bt2.Text = "Cancelar"
        Me.bt2.UseVisualStyleBackColor = False
        '
        'tb01
        '
        Me.tb01.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tb01.Location = New System.Drawing.Point(291, 12)
        Me.tb01.Name = "tb01"
        Me.tb01.Size = New System.Drawing.Size(222, 20)
        Me.tb01.TabIndex = 0
        '
        'bt1
        '
        Me.bt1.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.bt1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bt1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.PaleGreen
        Me.bt1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumSeaGreen
        Me.bt1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt1.ForeColor = System.Drawing.Color.Black
        Me.bt1.Location = New System.Drawing.Point(454, 294)
        Me.bt1.Name = "bt1"
        Me.bt1.Size = New System.Drawing.Size(105, 26)
        Me.bt1.TabIndex = 1814
        Me.bt1.TabStop = False
        Me.bt1.Text = "Enviar Mensaje"
        Me.bt1.UseVisualStyleBackColor = False
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(72, 9)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(216, 20)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Entre su Nombre"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rich01
        '
        Me.rich01.Location = New System.Drawing.Point(33, 109)
        Me.rich01.Name = "rich01"
        Me.rich01.Size = New System.Drawing.Size(528, 175)
        Me.rich01.TabIndex = 2
        Me.rich01.Text = ""
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(64, 35)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(224, 20)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Si su Email es otro corrijalo"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(44, 290)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(340, 52)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "¡Ningúun dato personal de su computadora será enviado, sólo la información que es" & _
            "criba y el nombre de la compañía con el problema!"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tb02
        '
        Me.tb02.Location = New System.Drawing.Point(291, 38)
        Me.tb02.Name = "tb02"
        Me.tb02.Size = New System.Drawing.Size(222, 20)
        Me.tb02.TabIndex = 1
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(68, 77)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(494, 29)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Entre el detalle del problema. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Trate de Explicarlo lo " & _
            "mejor posible"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'flpFormas
        '
        Me.flpFormas.Controls.Add(Me.lbFormasHint)
        Me.flpFormas.Location = New System.Drawing.Point(123, 0)
        Me.flpFormas.Name = "flpFormas"
        Me.flpFormas.Size = New System.Drawing.Size(917, 27)
        Me.flpFormas.TabIndex = 578
        Me.flpFormas.WrapContents = False
        '
        'lbFormasHint
        '
        Me.lbFormasHint.AutoSize = True
        Me.lbFormasHint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFormasHint.ForeColor = System.Drawing.Color.DimGray
        Me.lbFormasHint.Location = New System.Drawing.Point(10, 7)
        Me.lbFormasHint.Margin = New System.Windows.Forms.Padding(10, 7, 0, 0)
        Me.lbFormasHint.Name = "lbFormasHint"
        Me.lbFormasHint.Size = New System.Drawing.Size(769, 13)
        Me.lbFormasHint.TabIndex = 0
        Me.lbFormasHint.Text = "Aquí se mostrarán las formas abiertas y disponibles --->  Puede mover los tabs co" & _
            "n el mouse o incluso Right Click para cerrar la forma."
        Me.lbFormasHint.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ub2
        '
        Me.ub2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance100.BackColor = System.Drawing.Color.SpringGreen
        Appearance100.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance100.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance100.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub2.Appearance = Appearance100
        Me.ub2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.ub2.Location = New System.Drawing.Point(1046, 3)
        Me.ub2.Name = "ub2"
        Me.ub2.Size = New System.Drawing.Size(82, 22)
        Me.ub2.TabIndex = 584
        Me.ub2.TabStop = False
        Me.ub2.Text = "Cerrar Todas"
        Me.ub2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub2.Visible = False
        Me.ub2.WrapText = False
        '
        'Timer4
        '
        Me.Timer4.Enabled = True
        Me.Timer4.Interval = 900000
        '
        'Timer6
        '
        Me.Timer6.Interval = 65000
        '
        'pnlBarraFormas
        '
        Me.pnlBarraFormas.Controls.Add(Me.ub1)
        Me.pnlBarraFormas.Controls.Add(Me.ub2)
        Me.pnlBarraFormas.Controls.Add(Me.flpFormas)
        Me.pnlBarraFormas.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBarraFormas.Location = New System.Drawing.Point(8, 162)
        Me.pnlBarraFormas.Name = "pnlBarraFormas"
        Me.pnlBarraFormas.Size = New System.Drawing.Size(1134, 30)
        Me.pnlBarraFormas.TabIndex = 584
        '
        'ub1
        '
        Appearance101.BackColor = System.Drawing.Color.LightGreen
        Appearance101.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance101.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance101.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub1.Appearance = Appearance101
        Me.ub1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.ub1.Location = New System.Drawing.Point(6, 3)
        Me.ub1.Name = "ub1"
        Me.ub1.Size = New System.Drawing.Size(113, 22)
        Me.ub1.TabIndex = 584
        Me.ub1.TabStop = False
        Me.ub1.Text = "Pantalla Principal"
        Me.ub1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub1.WrapText = False
        '
        'MdiMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1150, 696)
        Me.Controls.Add(Me.pnlBarraFormas)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me._FrmMain_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmMain_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmMain_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me._FrmMain_Toolbars_Dock_Area_Top)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.Name = "MdiMain"
        Me.Tag = ""
        Me.TransparencyKey = System.Drawing.Color.Transparent
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.ToolbarStrip, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.flpFormas.ResumeLayout(False)
        Me.flpFormas.PerformLayout()
        Me.pnlBarraFormas.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
