Partial Public Class ContribucionesW2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The answers read back after the dialogs of the Excel export: W2ExcelFileExiste's first
    ''' button ("No") gives 0 and its second ("Sí") 1; an employee that could not be read leaves 255.
    ''' </summary>
    Private Enum Result
        No = 0
        Yes = 1
        Abort = 255
    End Enum

    ''' <summary>The year list of the form (ComboBox1), from which SearchW2s takes the year.</summary>
    Private ReadOnly Property cbsAnosInUse As ComboBox
        Get
            Return ComboBox1
        End Get
    End Property

End Class
