<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ContribucionesPagMen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the form's non-visual components so they can be disposed together, following the
    ''' IContainer convention of the Windows Forms designer.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents mFec01 As System.Windows.Forms.MaskedTextBox
    ''' <summary>
    ''' ub20 to ub49 are thirty further UltraButtons beside ub1 to ub5, and the numbering skips 6 to
    ''' 19, so code that builds a button name from a number must stay within these two ranges.
    ''' </summary>
    Friend WithEvents ub20 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub35 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub34 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub29 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub24 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub33 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub28 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub23 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub32 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub27 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub22 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub31 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub26 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub21 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub30 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub25 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub49 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub44 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub39 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub48 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub43 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub38 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub47 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub42 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub37 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub46 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub41 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub36 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub45 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub40 As Infragistics.Win.Misc.UltraButton
    ''' <summary>
    ''' Controls placed inside Panel1 are positioned relative to the panel, not the form, and they
    ''' move and hide along with it.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ub5 As Infragistics.Win.Misc.UltraButton

    ''' <summary>
    ''' Dim at class level makes these fields Private to the form; ConnString is the open company's
    ''' connection string, read when the form is created.
    ''' </summary>
    Dim ConnString As String = Database.GetMariaDBConnString()
    ''' <summary>
    ''' rd is kept at form level, so a reader opened in one method stays open across calls until it
    ''' is closed, and because MySqlConnector allows only one open reader per connection, rd must be
    ''' closed before another command runs on that connection.
    ''' </summary>
    Private rd As MySqlConnector.MySqlDataReader
    ''' <summary>
    ''' Flg is False when the form is created, until code sets it.
    ''' </summary>
    Dim Flg As Boolean
    ''' <summary>
    ''' Frm, Trm and Lin are Byte, with a range of 0 to 255, and under VB's default overflow
    ''' checking, arithmetic past either end throws OverflowException instead of wrapping, for
    ''' example 255 plus 1.
    ''' </summary>
    Dim Frm As Byte
    Dim Trm As Byte
    Dim Lin As Byte
    ''' <summary>
    ''' PreSender starts as Nothing, and VB's = treats Nothing as an empty string, so PreSender = ""
    ''' is True, while calling a method on it before it is assigned throws NullReferenceException.
    ''' </summary>
    Dim PreSender As String
End Class
