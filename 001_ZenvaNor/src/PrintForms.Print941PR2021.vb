Partial Module PrintForms
    ''' <summary>
    ''' The 941-PR of the first quarter of 2021. The only 2021 template kept is the June 2021 form
    ''' (Form941PR-21-Jun in Imp94x21.dll), and Print941PR2021Jun marks whichever quarter is
    ''' chosen, the first included, so the first quarter prints there too.
    ''' </summary>
    Public Sub Print941PR2021(ByVal frm As Contribuciones941)
        Print941PR2021Jun(frm)
    End Sub
End Module
