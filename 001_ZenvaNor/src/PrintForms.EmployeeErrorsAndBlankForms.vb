Module PrintForms

    Public Sub PrintNomEmpleadosErr()

        FileToOpen = "NoBorrar-WLine4.pdf"

        ' UnzipFile pulls FileToOpen out of the bundled archive, and the check below treats answer
        ' equal to Byte.MaxValue as the template being unavailable, showing the missing-PDF
        ' message and printing nothing.
        UnzipFile(AppDir & "AimPFiles\ImpEsp.dll", FileToOpen)

        FileToSave = AppDir & "AimPr\" & FileToOpen

        If answer = Byte.MaxValue Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If


        With Imprimir

            .InitializePDFControl()
            Imprimir.ProgressBar1.Value = 50

            ' The print routines take their position and text from the shared cux, cuy and b
            ' rather than from arguments, so all three are set before each call.
            cux = 240 : cuy = 15 : b = sysdatos.sNombrePat : .PrintAlignCenter()
            cuy = 25 : b = SSFormatP(sysdatos.sNumPatSS) : .PrintAlignCenter()
            cuy = 35 : b = Format(Today, "MM/dd/yyyy") : .PrintAlignCenter()
            cuy = 45 : b = "Empleados que no aparecen igual en Quickbooks" : .PrintAlignCenter2()
            ' cy1 is the line step and the list starts below the title: the first entry prints at
            ' cuy 62, the next at 74.
            cy1 = 12 : cuy = 50

            ' An empty list still prints the header page.
            For i As Integer = 0 To ExportarQBW.ListBox2.Items.Count - 1
                b = ExportarQBW.ListBox2.Items.Item(i)
                cux = 20
                cuy = cuy + cy1
                .PrintText2()
            Next i

            .ProgressBar1.Value = 100

            .PrintNow()

            ' The progress bar is reset so the next print job starts from zero.
            .ProgressBar1.Value = 0

        End With

    End Sub


    ''' <summary>
    ''' This follows the same unpack-and-check steps, but prints the template from ImpVarios as it
    ''' is, with no added text.
    ''' </summary>
    Public Sub PrintSolicitud()

        FileToOpen = "Solicitud-de-Empleo-V2.pdf"

        UnzipFile(AppDir & "AimPFiles\ImpVarios.dll", FileToOpen)

        FileToSave = AppDir & "AimPr\" & FileToOpen

        If answer = Byte.MaxValue Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        With Imprimir

            .InitializePDFControl()

            .PrintNow()

        End With

    End Sub


    Public Sub PrintCertExen()

        FileToOpen = "Cert-Exencion-499-r-4-2.pdf"

        UnzipFile(AppDir & "AimPFiles\ImpVarios.dll", FileToOpen)

        FileToSave = AppDir & "AimPr\" & FileToOpen

        If answer = Byte.MaxValue Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        With Imprimir

            .InitializePDFControl()

            .PrintNow()

        End With

    End Sub

End Module
