Imports MySqlConnector
Imports Infragistics.Win.UltraWinGrid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CrearEditarComp
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tbNumPatSch As System.Windows.Forms.TextBox
    Friend WithEvents tbNumPatEst As System.Windows.Forms.TextBox
    Friend WithEvents tbMaxDes As System.Windows.Forms.TextBox
    Friend WithEvents rb6 As System.Windows.Forms.RadioButton
    Friend WithEvents tbPorcDesE As System.Windows.Forms.TextBox
    Friend WithEvents tbMaxBono As System.Windows.Forms.TextBox
    Friend WithEvents tbPorcDesF As System.Windows.Forms.TextBox
    Friend WithEvents mTelPerCon As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mDuenoTel As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mPin As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tbDuenoTit As System.Windows.Forms.TextBox
    Friend WithEvents ub4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbComentario As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents mFechaSO As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mFechaCO As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tbDueno As System.Windows.Forms.TextBox
    Friend WithEvents ub5 As Infragistics.Win.Misc.UltraButton
    ''' <summary>
    ''' UltraCombo is a grid-backed drop-down from Infragistics UltraWinGrid, which is why that
    ''' namespace is imported.
    ''' </summary>
    Friend WithEvents UltraCombo1 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraCombo2 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ub6 As Infragistics.Win.Misc.UltraButton

    ''' <summary>
    ''' Swaps the literal text "Database=mysql" in the base connection string for the company's
    ''' database name. For example, with Variables.UCom set to "acme", "…;Database=mysql;…" becomes
    ''' "…;Database=acme;…". Replace is case-sensitive, so if the base string does not contain that
    ''' exact text, it is left unchanged and still names its original database.
    ''' </summary>
    Private ConnString As String = Database.GetMariaConStringSecurity().Replace("Database=mysql", "Database=" + Variables.UCom)
    ''' <summary>
    ''' Kept as a form-level field rather than a local. MySqlConnector allows only one open reader
    ''' per connection, so a reader must be closed before another command runs on that connection.
    ''' </summary>
    Private rd As MySqlDataReader
    ''' <summary>
    ''' A class-level Dim is Private to the form; the flag starts False for each new form.
    ''' </summary>
    Dim TDat As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base Form disposal still runs even if disposing the
        ' component container throws.
        Try
            ' components stays Nothing when the designer added no container-owned components.
            ' disposing is False on the finalizer path, where managed objects must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
