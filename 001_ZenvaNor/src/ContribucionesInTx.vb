Imports MySqlConnector
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Gnostice.PDFOne

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ContribucionesInTx
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents un2M10 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un3M21 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M29 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un2M21 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M10 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un3M15 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M21 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un2M15 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M15 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un3M13 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un2M13 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un3M30 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M13 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un2M30 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un3M22 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M30 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un2M22 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M22 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un3M14 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un2M14 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M14 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ub7 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents unPrimPag As Infragistics.Win.UltraWinEditors.UltraNumericEditor

    ''' <summary>
    ''' A MySqlDataReader keeps its connection busy until it is closed or disposed, and
    ''' MySqlConnector allows only one open reader per connection. A reader left open in this field
    ''' blocks the next command on that connection. Because the field is shared by the whole form,
    ''' assigning a new reader here replaces whatever reader it held before.
    ''' </summary>
    Dim rd As MySqlDataReader
    ''' <summary>
    ''' In VB.NET, the trailing As String applies to every name in the list, so all eight
    ''' ActualValor fields are Strings. Each starts as Nothing. Calling a String method on one
    ''' before it is assigned throws NullReferenceException, so String.IsNullOrEmpty is the safer
    ''' test.
    ''' </summary>
    Dim ActualValor1, ActualValor2, ActualValor3, ActualValor4, _
        ActualValor5, ActualValor6, ActualValor7, ActualValor8 As String

    ''' <summary>
    ''' ActualEmail is separate from tbEmail. It changes only when code assigns it, not when the
    ''' user edits that text box, so the two can hold different values.
    ''' </summary>
    Dim ActualEmail As String

End Class
