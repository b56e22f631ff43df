Imports System.ComponentModel
Imports MySqlConnector

Partial Public Class Empleados
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Inactivar: after ContEstaSegDesac ("No" gives 0, "Si" 1) InactivarCont sets Activo=1 and the
    ''' screen goes back to the list.
    ''' </summary>
    Private Sub ub8_Click(sender As Object, e As EventArgs) Handles ub8.Click
        MsgId = "ContEstaSegDesac"
        ShowErrorDialog(Me)
        If answer <> 1 Then Return   'Presionó No
        InactivarCont()
        CerrarEmpleado()
    End Sub

    ''' <summary>
    ''' Borrar: an employee with payrolls (Nominas rows) is not deleted: an active one may be
    ''' inactivated instead (ContInactivarOK, "Si" gives 1), an inactive one only reactivated
    ''' (ContDebeReactivar). Without payrolls, ContEstaSegBorrar ("Si" gives 1) and Borrarcont.
    ''' As ub5 and AbrirEmpleado ask: only an employee loaded here, whose lock this screen holds
    ''' and that the payroll is not using.
    ''' </summary>
    Private Sub ub19_Click(sender As Object, e As EventArgs) Handles ub19.Click
        If Not TDat OrElse Not String.Equals(EmpleadoLockCodigo, CodigoActual, StringComparison.OrdinalIgnoreCase) OrElse
            String.Equals(CodigoActual, EmpleadoNominaEnUso, StringComparison.OrdinalIgnoreCase) Then Return
        If TienePagos(CodigoActual) Then
            MsgId = If(flagp, "ContDebeReactivar", "ContInactivarOK")
            ShowErrorDialog(Me)
            If flagp OrElse answer <> 1 Then Return
            InactivarCont()
        Else
            MsgId = "ContEstaSegBorrar"
            ShowErrorDialog(Me)
            If answer <> 1 Then Return
            Borrarcont()
        End If
        CerrarEmpleado()
    End Sub

    Private Function TienePagos(Codigo As String) As Boolean
        Using cn As New MySqlConnection(ConnString), cmd As New MySqlCommand("SELECT COUNT(*) FROM Nominas WHERE CodigoNM=@c", cn)
            cmd.Parameters.AddWithValue("@c", If(Codigo, ""))
            cn.Open()
            Return Convert.ToInt32(cmd.ExecuteScalar()) > 0
        End Using
    End Function

    ''' <summary>After an inactivation or a deletion: lock released and back to the list, as ub6 and ub7 leave.</summary>
    Private Sub CerrarEmpleado()
        If EmpleadoLockCodigo <> "" Then
            MultiUserManager.ReleaseLock("EMPLOYEE", EmpleadoLockCodigo)
            EmpleadoLockCodigo = ""
        End If
        SetPanelContOff()
        TTr = False
        If flagp Then SetListadoInactivo()
        tbCodigoS.Focus()
    End Sub

    ''' <summary>
    ''' Like ValForChanges, for the text boxes as they change and for mNumSS when left: TTr is set
    ''' when the text differs from CurValue (the text on entry, kept by ShowBarraAyuda).
    ''' </summary>
    Private Sub MarcarCambio(sender As Object, e As EventArgs) Handles tbCodigoS.TextChanged, tbCodigo.TextChanged, tbNombre.TextChanged,
        tbInicial.TextChanged, tbApePat.TextChanged, tbApeMat.TextChanged, tbDirP1.TextChanged, tbDirP2.TextChanged, tbMunP.TextChanged,
        tbPaisP.TextChanged, tbDep.TextChanged, tbProy.TextChanged, tbCat.TextChanged, tbLic.TextChanged, tbPosOcupa.TextChanged,
        tbNuevoCod.TextChanged, tbDedDesc1.TextChanged, tbDedDesc2.TextChanged, tbDedDesc3.TextChanged, tbPresDesc1.TextChanged,
        tbPresDesc2.TextChanged, tbD01.TextChanged, tbD02.TextChanged, tbD03.TextChanged, tbD04.TextChanged, tbD05.TextChanged,
        tbD06.TextChanged, tbD07.TextChanged, tbD08.TextChanged, tbD09.TextChanged, mNumSS.Validated
        If FlagStart Then Exit Sub
        If sender.Text <> CurValue Then TTr = True
    End Sub

    ''' <summary>Enter moves on to the next box in tab order.</summary>
    Private Sub EnterKey(sender As Object, e As KeyEventArgs) Handles tbCodigo.KeyUp, tbNombre.KeyUp, tbInicial.KeyUp, tbApePat.KeyUp,
        tbApeMat.KeyUp, mNumSS.KeyUp, tbDirP1.KeyUp, tbDirP2.KeyUp, tbPaisP.KeyUp, tbZip4.KeyUp, tbEmail.KeyUp, mTelVoz.KeyUp,
        tbExtension.KeyUp, mTelEmer.KeyUp, mFechaIng.KeyUp, mFechaNac.KeyUp, mFechaCese.KeyUp, mFechaCalcVac.KeyUp, mFechaCalcEnf.KeyUp,
        tbLic.KeyUp, tbPosOcupa.KeyUp, tbTip1.KeyUp, tbTip2.KeyUp, tbTip3.KeyUp, tbSueldoSem.KeyUp, tbSueldoBSem.KeyUp, tbSueldoQui.KeyUp,
        tbSueldoMen.KeyUp, tbConc.KeyUp, tbDepen.KeyUp, tbPorcIncTx.KeyUp, tbCantIncTx.KeyUp, tbVac.KeyUp, tbEnf.KeyUp,
        tbDed1.KeyUp, tbDed2.KeyUp, tbDed3.KeyUp, tbDedDesc1.KeyUp, tbDedDesc2.KeyUp, tbDedDesc3.KeyUp,
        tbPrestOrg1.KeyUp, tbPrestOrg2.KeyUp, tbRet1.KeyUp, tbRet2.KeyUp, tbPrest1.KeyUp, tbPrest2.KeyUp, tbPresDesc1.KeyUp, tbPresDesc2.KeyUp,
        tbI01.KeyUp, tbI02.KeyUp, tbI03.KeyUp, tbI04.KeyUp, tbI05.KeyUp, tbI06.KeyUp, tbI07.KeyUp, tbI08.KeyUp, tbI09.KeyUp,
        tbD01.KeyUp, tbD02.KeyUp, tbD03.KeyUp, tbD04.KeyUp, tbD05.KeyUp, tbD06.KeyUp, tbD07.KeyUp, tbD08.KeyUp, tbD09.KeyUp
        If e.KeyCode = Keys.Enter Then SelectNextControl(sender, True, True, True, True)
    End Sub

    ''' <summary>
    ''' On leaving, an amount or hours box is shown as ReadUnEmpleado shows it, two decimals with
    ''' thousands separators ("1500" gives "1,500.00"); an empty box stays empty.
    ''' </summary>
    Private Sub NumberFormat(sender As Object, e As EventArgs) Handles tbCantIncTx.Leave, tbVac.Leave, tbEnf.Leave,
        tbDed1.Leave, tbDed2.Leave, tbDed3.Leave, tbPrestOrg1.Leave, tbPrestOrg2.Leave, tbRet1.Leave, tbRet2.Leave, tbPrest1.Leave, tbPrest2.Leave,
        tbI01.Leave, tbI02.Leave, tbI03.Leave, tbI04.Leave, tbI05.Leave, tbI06.Leave, tbI07.Leave, tbI08.Leave, tbI09.Leave
        If FlagStart OrElse Trim(sender.Text) = "" Then Exit Sub
        sender.Text = FormatNumber(Val(Replace(sender.Text, ",", "")), 2)
    End Sub

    ''' <summary>
    ''' A telephone must be empty or whole (10 digits); anything else is wiped and focus stays in
    ''' the box. A change is recorded in TTr as ValForChanges does.
    ''' </summary>
    Private Sub CheckTelComplete(sender As Object, e As CancelEventArgs) Handles mTelVoz.Validating, mTelEmer.Validating
        If FlagStart Then Exit Sub
        Dim n As Integer = Len(FormatTelClean(sender.Text))
        If n <> 0 AndAlso n <> 10 Then
            sender.Text = ""
            e.Cancel = True
        End If
        If sender.Text <> CurValue Then TTr = True
    End Sub

    ''' <summary>The country is two letters (PR) or left empty; anything else is wiped and focus stays.</summary>
    Private Sub CheckPais(sender As Object, e As CancelEventArgs) Handles tbPaisP.Validating
        If FlagStart OrElse Trim(tbPaisP.Text) = "" OrElse Trim(tbPaisP.Text) Like "[A-Za-z][A-Za-z]" Then Exit Sub
        tbPaisP.Text = ""
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Tab out of the social security search opens the employee that mBSegSoc_KeyUp found (cog), as
    ''' Enter does there; nothing when no number is typed or an employee is already open.
    ''' </summary>
    Private Sub mBSegSoc_Validated(sender As Object, e As EventArgs) Handles mBSegSoc.Validated
        If Panel2.Visible OrElse Trim(ParseChar(mBSegSoc.Text, "-")) = "" Then Exit Sub
        If cog <> "" Then AbrirEmpleado(cog)
    End Sub

End Class
