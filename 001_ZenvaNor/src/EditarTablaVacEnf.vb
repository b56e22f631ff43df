Imports Infragistics.Win.UltraWinGrid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditarTablaVacEnf
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the component container throws,
        ' so the form's own resources are still released.
        Try
            ' When disposing is False the call comes from the finalizer, so other managed objects
            ' are left alone. components stays Nothing if the designer created no container-hosted
            ' components, and the check covers that case.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The disposing flag is passed through unchanged, so the base class makes the same
            ' managed-versus-finalizer split.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tbEnf1A As System.Windows.Forms.TextBox
    Friend WithEvents tbVac1B As System.Windows.Forms.TextBox
    Friend WithEvents tbVac1A As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ub1 through ub6 are Infragistics UltraButtons. Any Click handling attaches through their
    ''' WithEvents declarations.
    ''' </summary>
    Friend WithEvents ub1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ub3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub5 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    ''' <summary>
    ''' The F group is shaped differently from the main grid. The tbVacF boxes cover columns A to D
    ''' for rows 1 to 6, while the tbEnfF boxes exist only for column E, one per row.
    ''' </summary>
    Friend WithEvents tbVacF3B As System.Windows.Forms.TextBox
    Friend WithEvents tbVacF3C As System.Windows.Forms.TextBox
    Friend WithEvents tbVacF3A As System.Windows.Forms.TextBox
    Friend WithEvents tbVacF5A As System.Windows.Forms.TextBox
    Friend WithEvents tbVacF2C As System.Windows.Forms.TextBox
    Friend WithEvents tbVacF5C As System.Windows.Forms.TextBox
    Friend WithEvents tbVacF2B As System.Windows.Forms.TextBox
    Friend WithEvents tbVacF5B As System.Windows.Forms.TextBox
    Friend WithEvents tbVacF2A As System.Windows.Forms.TextBox
    Friend WithEvents tbVacF4A As System.Windows.Forms.TextBox
    Friend WithEvents tbVacF4C As System.Windows.Forms.TextBox
    Friend WithEvents tbVacF1C As System.Windows.Forms.TextBox
    Friend WithEvents tbVacF4B As System.Windows.Forms.TextBox
    Friend WithEvents tbVacF1B As System.Windows.Forms.TextBox
    Friend WithEvents tbVacF1A As System.Windows.Forms.TextBox
    Friend WithEvents tbVacF6A As System.Windows.Forms.TextBox
    Friend WithEvents tbVacF6C As System.Windows.Forms.TextBox
    Friend WithEvents tbVacF6B As System.Windows.Forms.TextBox
    Friend WithEvents tbVacF3D As System.Windows.Forms.TextBox
    Friend WithEvents tbVacF2D As System.Windows.Forms.TextBox
    Friend WithEvents tbVacF5D As System.Windows.Forms.TextBox
    Friend WithEvents tbVacF1D As System.Windows.Forms.TextBox
    Friend WithEvents tbVacF4D As System.Windows.Forms.TextBox
    Friend WithEvents tbVacF6D As System.Windows.Forms.TextBox
    Friend WithEvents tbEnfF3E As System.Windows.Forms.TextBox
    Friend WithEvents tbEnfF5E As System.Windows.Forms.TextBox
    Friend WithEvents tbEnfF2E As System.Windows.Forms.TextBox
    Friend WithEvents tbEnfF4E As System.Windows.Forms.TextBox
    Friend WithEvents tbEnfF1E As System.Windows.Forms.TextBox
    Friend WithEvents tbEnfF6E As System.Windows.Forms.TextBox
    Friend WithEvents ub6 As Infragistics.Win.Misc.UltraButton

    ''' <summary>
    ''' This is a public field, not a property, so assigning it raises no event and runs no checks.
    ''' Any code reading it sees its type's default value unless a caller assigned it after
    ''' construction.
    ''' </summary>
    Public Origen As OrigenVacEnf

    ''' <summary>
    ''' Boolean fields default to False, so this starts False on every new instance.
    ''' </summary>
    Private Flage As Boolean
    ''' <summary>
    ''' This also starts False. As a private field, only code inside this class can change it.
    ''' </summary>
    Private AjustandoNumero As Boolean
    ''' <summary>
    ''' This starts as Nothing rather than an empty string, so any code reading it must allow for
    ''' Nothing before the first assignment.
    ''' </summary>
    Private MensajeValidacion As String

    ''' <summary>
    ''' InitializeComponent must run first because every control field above is Nothing until it
    ''' creates and assigns them. Any setup added to this constructor that touches controls belongs
    ''' after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
