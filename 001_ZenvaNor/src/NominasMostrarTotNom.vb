Imports MySqlConnector
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NominasMostrarTotNom
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base Form's own cleanup always runs, even if disposing
        ' the component container throws, so the window handle and child controls are still
        ' released.
        Try
            ' Components are released only on an explicit dispose, when disposing is True; on the
            ' finalizer path, managed objects may already be collected and are left alone. The
            ' Nothing check covers a form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing disposing through lets the base Form apply the same
            ' explicit-versus-finalizer rule to its own controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Company1 As nsoftware.InQB.Company
    Friend WithEvents Journalentry1 As nsoftware.InQB.Journalentry
    Friend WithEvents Objsearch1 As nsoftware.InQB.Objsearch

    ''' <summary>
    ''' Field initializers run before the constructor body, so the connection string is read once
    ''' per form instance. A change to the database settings made after the form opens is not picked
    ''' up by this instance.
    ''' </summary>
    Dim ConnString As String = Database.GetMariaDBConnString()
    Dim rd As MySqlDataReader
    ''' <summary>
    ''' Both result tables are created once with the form and kept for its whole lifetime. Code that
    ''' refills them works on these same instances, so any column or row left from an earlier fill
    ''' remains until it is cleared.
    ''' </summary>
    Dim dataTable As New DataTable("Totales por Nóminas") 'Tabla grid 1
    Dim dataTable2 As New DataTable("Nóminas Escogida(s)") 'Tabla grid 2
    ''' <summary>
    ''' The list starts empty with every new form, so it only ever holds strings added during this
    ''' form's lifetime.
    ''' </summary>
    Dim FechasMos As New List(Of String)
    Dim Modo As String
    Dim Cname As String
    Dim CtaBanco As String
    ''' <summary>
    ''' The array is declared without a size, so it is Nothing until code assigns or ReDims it.
    ''' Indexing it before then throws a NullReferenceException.
    ''' </summary>
    Dim Vlr() As Decimal
    Dim YC As Boolean = False
    Dim Fder As String
    ''' <summary>
    ''' Because it is typed Object, member calls on this Excel reference are resolved only at run
    ''' time. The workbook and worksheet fields below are strongly typed Interop references instead.
    ''' </summary>
    Dim oExcel As Object
    Dim oBook As Microsoft.Office.Interop.Excel.Workbook
    Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet


    ''' <summary>
    ''' InitializeComponent must come first, because every WithEvents field above stays Nothing
    ''' until it runs. Any setup that touches controls belongs after this call.
    ''' </summary>
    Sub New()

        ' Esta llamada es exigida por el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

End Class
