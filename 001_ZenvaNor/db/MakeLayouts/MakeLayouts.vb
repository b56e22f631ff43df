''' <summary>
''' Writes AimCkDef.nmpr (cheque and two stubs) and AimComprDef.nmpr (pay stub) in the record
''' format of ConfigCkComp.CkFileS. Each field name is one that PrintForms prints (the Case labels
''' of getTransPorEmpleadoCk and getTransPorEmpleadoComp); positions are pixels inside the
''' designer's panels (about 370 x 250).
''' </summary>
Module MakeLayouts

    ' Same layout as ConfigCkComp.CkFileS, so FilePut writes the records FileGet reads there.
    Structure CkFileS
        Dim tPos As Integer
        Dim lPos As Integer
        Dim nCampo As String
        Dim EnQueParte As Integer
        Dim Widt As Integer
    End Structure

    Private ReadOnly StubFields As String(,) = {
        {"8", "5", "Compañía:"}, {"8", "230", "Fecha Ck"}, {"8", "310", "Num Ck"},
        {"24", "5", "Nombre Empleado  - - - - - - - -"}, {"40", "5", "Período Termina en mm/dd/yy"},
        {"60", "5", "Horas Sencillas----: 120.00"}, {"76", "5", "Sueldos------------$100,000.00"},
        {"92", "5", "Vacaciones--------$100,000.00"}, {"108", "5", "Enfermedad--------$100,000.00"},
        {"124", "5", "Total de Pagos----$100,000.00"},
        {"60", "190", "Seg. Social Ret---$100,000.00"}, {"76", "190", "Income Tax Ret----$100,000.00"},
        {"92", "190", "Incapacidad Ret---$100,000.00"}, {"108", "190", "Seg Choferil Ret--$100,000.00"},
        {"124", "190", "Total Deducciones-$100,000.00"}, {"150", "190", "Total Neto--------$100,000.00"}}

    Private ReadOnly ChequeFields As String(,) = {
        {"20", "300", "Num Ck"}, {"45", "280", "Fecha Ck"}, {"80", "40", "Nombre Empleado  - - - - - - - -"},
        {"80", "290", "100,000.cn"}, {"105", "20", "Cantidad Alfabética"}, {"140", "40", "DireccionToda"}}

    Private ReadOnly VoucherFields As String(,) = {
        {"8", "5", "Compañía"}, {"8", "230", "Fecha del Cheque"}, {"8", "320", "Número Ck"},
        {"24", "5", "Nombre Empleado"}, {"24", "230", "Código Empleado"}, {"40", "5", "Fecha de Nómina"},
        {"60", "5", "Horas Sencillas"}, {"76", "5", "Sueldos"}, {"92", "5", "Vacaciones"},
        {"108", "5", "Enfermedad"}, {"124", "5", "Total Pagos"},
        {"60", "190", "Seguro Social Retenido"}, {"76", "190", "Income Tax Retenido"},
        {"92", "190", "Incapacidad Retenida"}, {"108", "190", "Seg Choferil Retenido"},
        {"124", "190", "Total Deducciones"}, {"150", "190", "Total Neto"}}

    Sub Main(args As String())
        Dim Folder As String = If(args.Length > 0, args(0), ".")
        Dim Ck As String = IO.Path.Combine(Folder, "AimCkDef.nmpr")
        Dim Comp As String = IO.Path.Combine(Folder, "AimComprDef.nmpr")

        ' AimCkDef: a header record whose tPos is the cheque position (1 = cheque on top), then
        ' the fields of the cheque (part 1) and of the two stubs (parts 2 and 3).
        If IO.File.Exists(Ck) Then IO.File.Delete(Ck)
        Dim n As Integer = FreeFile()
        FileOpen(n, Ck, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
        Dim Rec As New CkFileS With {.tPos = 1, .lPos = 0, .nCampo = "", .EnQueParte = 0}
        FilePut(n, Rec)
        PutFields(n, ChequeFields, 1)
        PutFields(n, StubFields, 2)
        PutFields(n, StubFields, 3)
        FileClose(n)

        ' AimComprDef: one record per pay-stub field.
        If IO.File.Exists(Comp) Then IO.File.Delete(Comp)
        n = FreeFile()
        FileOpen(n, Comp, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
        PutFields(n, VoucherFields, 0)
        FileClose(n)

        Console.WriteLine(Count(Ck) & " records in " & Ck)
        Console.WriteLine(Count(Comp) & " records in " & Comp)
    End Sub

    Private Sub PutFields(n As Integer, Fields As String(,), Parte As Integer)
        For i As Integer = 0 To Fields.GetLength(0) - 1
            Dim Rec As New CkFileS With {.tPos = CInt(Fields(i, 0)), .lPos = CInt(Fields(i, 1)), .nCampo = Fields(i, 2), .EnQueParte = Parte}
            FilePut(n, Rec)
        Next
    End Sub

    ' Reads the file back as ConfigCkComp does, to show that every record comes back whole.
    Private Function Count(File As String) As Integer
        Dim n As Integer = FreeFile()
        Dim Rec As CkFileS
        FileOpen(n, File, OpenMode.Binary, OpenAccess.Read, OpenShare.Shared)
        Do Until EOF(n)
            FileGet(n, Rec)
            If Count = 1 Then Console.WriteLine(Rec.tPos & "," & Rec.lPos & " " & Rec.nCampo & " (" & Rec.EnQueParte & ")")
            Count += 1
        Loop
        FileClose(n)
    End Function

End Module
