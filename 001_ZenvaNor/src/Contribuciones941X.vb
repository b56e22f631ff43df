<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Contribuciones941X
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The designer's component container, left as Nothing until something assigns it; an
    ''' IContainer implementation such as System.ComponentModel.Container disposes every component
    ''' added to it when it is disposed itself, so components created with it as owner share its
    ''' lifetime.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    ''' <summary>
    ''' rb91 and rb92 follow the same parent-container rule for mutual exclusion as the other
    ''' radio-button sets.
    ''' </summary>
    Friend WithEvents rb92 As System.Windows.Forms.RadioButton
    Friend WithEvents rb91 As System.Windows.Forms.RadioButton
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' This field is typed as a whole Form and is Nothing until assigned; its events reach Handles
    ''' clauses only after an instance is stored here.
    ''' </summary>
    Friend WithEvents object_a222304f_4498_4750_9736_32cb279c3a5d As System.Windows.Forms.Form
    ''' <summary>
    ''' The unqualified Panel and Label resolve through an import of System.Windows.Forms, so these
    ''' are the same types as the fully qualified declarations above.
    ''' </summary>
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label32 As Label
    Friend WithEvents Label41 As Label

    ''' <summary>
    ''' ActualValor1 to ActualValor8 are private strings that start as Nothing and keep their values
    ''' for the life of the form instance.
    ''' </summary>
    Dim ActualValor1 As String
    Dim ActualValor2 As String
    Dim ActualValor3 As String
    Dim ActualValor4 As String
    Dim ActualValor5 As String
    Dim ActualValor6 As String
    Dim ActualValor7 As String
    Dim ActualValor8 As String
    Dim tv As Boolean
    ''' <summary>
    ''' flgss also starts False and is shared by every member of the class, so the order in which
    ''' methods set and read it decides what each one sees.
    ''' </summary>
    Dim flgss As Boolean
    ''' <summary>
    ''' FechaRad is a String, not a Date, so any date comparison or arithmetic needs parsing first.
    ''' Comparing two such strings orders them character by character, which matches chronological
    ''' order only if the text format puts the year first with fixed widths.
    ''' </summary>
    Dim FechaRad As String
End Class
