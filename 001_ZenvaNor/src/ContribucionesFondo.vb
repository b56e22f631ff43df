Imports System.Security.Cryptography
Imports MySqlConnector
Imports Newtonsoft.Json
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ContribucionesFondo
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents unEmp07 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unEmp08 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unEmp10 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unEmp04 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unEmp06 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unEmp09 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unEmp03 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unEmp05 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unEmp02 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unEmpTot As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ub8 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents ub9 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel3 As Panel
    Friend WithEvents ub7 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label80 As Label

    ''' <summary>
    ''' Dim at class level declares a Private field. The field stays Nothing until code assigns it,
    ''' so a connection built from it before then has nothing to connect with.
    ''' </summary>
    Dim ConnString As String
    ''' <summary>
    ''' MySqlConnector allows only one open data reader per connection. Whichever of rd and dr is
    ''' open must be closed or disposed before another command runs on the same connection. Because
    ''' these readers are fields rather than locals, one can stay open across method calls until it
    ''' is explicitly closed.
    ''' </summary>
    Dim rd As MySqlDataReader

    ''' <summary>
    ''' ActualValor1 to ActualValor8 start as Nothing. Visual Basic's = and &lt;&gt; operators on
    ''' strings treat Nothing as equal to an empty string, so comparing against a slot that was
    ''' never assigned behaves as if it held "". String.Equals or an Is Nothing test does tell the
    ''' two apart.
    ''' </summary>
    Private ActualValor1 As String
    Private ActualValor2 As String
    Private ActualValor3 As String
    Private ActualValor4 As String
    Private ActualValor5 As String
    Private ActualValor6 As String
    Private ActualValor7 As String
    Private ActualValor8 As String

    Private dr As MySqlDataReader
    ''' <summary>
    ''' A Boolean field starts as False, so any branch on InsOrUp takes its False path until the
    ''' flag is first assigned.
    ''' </summary>
    Private InsOrUp As Boolean
    ''' <summary>
    ''' AnoAUsar is Nothing until assigned. String operations that dereference it, such as Trim or
    ''' Substring, throw a NullReferenceException before then, while Visual Basic's &amp; operator
    ''' treats it as empty.
    ''' </summary>
    Private AnoAUsar As String
    ''' <summary>
    ''' noLeave also starts as False. It keeps whatever value was last assigned for the life of the
    ''' form instance, because nothing in these declarations resets it.
    ''' </summary>
    Private noLeave As Boolean

End Class
