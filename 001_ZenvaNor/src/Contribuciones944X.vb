Imports nsoftware.InQB
Imports Ionic.Zip
Imports MySqlConnector
Imports Infragistics.Win
Imports nsoftware
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports ZenvaNor.utileria

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Contribuciones944X
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposal runs inside Try/Finally so that the base Form always releases its window handle
        ' and child controls, even if disposing the component container throws.
        Try
            ' The disposing flag is True only when Dispose is called explicitly, so the container
            ' is left alone on a finalizer pass. The Nothing check covers a form where no
            ' component was ever placed in the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call must run last, because the form's own resources have to be released
            ' before the Form tears down its handle.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents unC08 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unD06 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un07 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unC07 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unE05 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unC04 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unD05 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unC03 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unC05 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unE04 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unC06 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unD04 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un04 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unC02 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unE03 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unC01 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unD03 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un03 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unE02 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unD02 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un02 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unD01 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un01 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents ReSize1 As LarcomAndYoung.Windows.Forms.ReSize
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers can touch these controls
    ''' directly. A long handler will also freeze the form while it runs.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents un06 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un05 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Timer2 As System.Windows.Forms.Timer

    ''' <summary>
    ''' In VB.NET the trailing As String applies to every name in the list, so all eight values are
    ''' String and start as Nothing. A Dim at class level is Private to this form.
    ''' </summary>
    Dim ActualValor1, ActualValor2, ActualValor3, ActualValor4, ActualValor5, ActualValor6, ActualValor7, ActualValor8 As String
    ''' <summary>
    ''' ConnString stays Nothing until some code assigns it. Opening a connection before that
    ''' happens fails.
    ''' </summary>
    Dim ConnString As String
    ''' <summary>
    ''' One reader field is shared by the whole form. MySqlConnector allows only one open reader per
    ''' connection, so rd must be closed before that connection runs another command.
    ''' </summary>
    Dim rd As MySqlDataReader

End Class
