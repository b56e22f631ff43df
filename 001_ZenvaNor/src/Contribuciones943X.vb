Imports MySqlConnector
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Contribuciones943X
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents unC03 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unC05 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unE04 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unD04 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unC02 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unE03 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unC01 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unD03 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un03 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unD02 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un02 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unD01 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un01 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents unE01 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unE02 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ReSize1 As LarcomAndYoung.Windows.Forms.ReSize
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, and only while it is enabled. Its
    ''' handlers can therefore touch controls directly, but a long handler freezes the window.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents un05 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un04 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Timer2 As System.Windows.Forms.Timer

    ''' <summary>
    ''' Every database call in the form shares this connection string. It stays Nothing until
    ''' assigned, and a connection opened before that fails.
    ''' </summary>
    Dim ConnString As String
    ''' <summary>
    ''' A data reader keeps its connection busy until it is closed. MySqlConnector allows only one
    ''' open reader per connection, so rd must be closed before that connection runs another
    ''' command.
    ''' </summary>
    Dim rd As MySqlDataReader
    ''' <summary>
    ''' These eight strings start as Nothing rather than empty text. VB's = operator treats Nothing
    ''' and "" as equal, but calling a member such as Length on Nothing throws.
    ''' </summary>
    Dim ActualValor1 As String
    Dim ActualValor2 As String
    Dim ActualValor3 As String
    Dim ActualValor4 As String
    Dim ActualValor5 As String
    Dim ActualValor6 As String
    Dim ActualValor7 As String
    Dim ActualValor8 As String

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Form release its window handle and child controls even
        ' if disposing the component container throws.
        Try
            ' When disposing is False the call comes from the finalizer, so other managed objects
            ' are left alone. components is Nothing when the designer added no non-visual
            ' components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This runs last so the form's own resources are released after the components that
            ' may still refer to them.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
