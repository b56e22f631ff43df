Option Strict Off

Imports MySqlConnector
Imports System.Security.Cryptography
Imports System.Text.Json
Imports System.Text.Json.Serialization


Partial Public Class EditarTablaVacEnf
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CargarTablaEstandar runs first, then one source of encoded values is decoded; after each
    ''' step a value of 255 in answer ends the load early.
    ''' </summary>
    Private Sub EditarTablaVacEnf_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CargarTablaEstandar()

        ' A failure while loading the standard table stops here, so no encoded data is read or
        ' decoded.
        If answer = 255 Then Exit Sub

        ' For any other origin, the eFor strings must already hold encoded values before the form
        ' loads, because they are decoded directly without a database read.
        If Origen = OrigenVacEnf.MDIMain Then
            CargarDefaultSysData() ' Este carga eForVac y eForEnf desde la base de datos
        Else
            DecifrarVacyEnf()
        End If

        ' Both branches report failure by setting answer to 255; in CargarDefaultSysData this
        ' happens in its Catch block.
        If answer = 255 Then Exit Sub

        ' The window title is set only after every load step has succeeded.
        Me.Text = SysDatos.sNombrePat
        Cursor = Cursors.Default

    End Sub

    Private Sub CargarDefaultSysData()
        ' Clearing the flag and all eight encoded strings first means that if SysData returns no
        ' row, decoding sees empty strings rather than values left from an earlier load.
        answer = 0
        eForVac1 = ""
        eForVac2 = ""
        eForVac3 = ""
        eForVac4 = ""
        eForEnf1 = ""
        eForEnf2 = ""
        eForEnf3 = ""
        eForEnf4 = ""
        Try
            '=============================================================
            '=== Obtenemos información de SysData
            Using conn = New MySqlConnection(GetMariaDBConnString())
                Using codeSearch As MySqlCommand = conn.CreateCommand
                    ' Only the first row SysData returns is read; the eight columns hold the
                    ' encoded vacation and sick-leave tables that DecifrarVacyEnf turns into the
                    ' text boxes.
                    codeSearch.CommandText = "SELECT SysVac1,SysVac2,SysVac3,SysVac4,SysEnf1,SysEnf2,SysEnf3,SysEnf4 FROM SysData LIMIT 1"
                    ' The connection is opened only after the command is built; the nested Using
                    ' blocks close the reader, command and connection even when an exception jumps
                    ' to the Catch.
                    conn.Open()

                    Using codeReader As MySqlDataReader = codeSearch.ExecuteReader
                        ' When the table is empty, Read returns False and every eFor string stays
                        ' empty.
                        If codeReader.Read Then
                            ' ToString turns a DBNull column into an empty string, so a NULL
                            ' column reaches the decoder the same way as a missing row.
                            eForVac1 = codeReader("SysVac1").ToString
                            eForVac2 = codeReader("SysVac2").ToString
                            eForVac3 = codeReader("SysVac3").ToString
                            eForVac4 = codeReader("SysVac4").ToString
                            eForEnf1 = codeReader("SysEnf1").ToString
                            eForEnf2 = codeReader("SysEnf2").ToString
                            eForEnf3 = codeReader("SysEnf3").ToString
                            eForEnf4 = codeReader("SysEnf4").ToString
                        End If
                    End Using
                End Using
            End Using
            '=============================================================
            DecifrarVacyEnf()
            ' A 255 left by the decoder ends the method here, so Flage is not cleared and focus is
            ' not moved onto a partly filled form.
            If answer = 255 Then Exit Sub

            Flage = False
            ' Focus goes to the first vacation field once every field has been decoded.
            tbVac1A.Focus()

        Catch ex As Exception
            ' Any failure in connecting, querying or decoding is shown to the user and turned into
            ' answer = 255, which makes the Load handler return before it sets the title and
            ' cursor.
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 255
        End Try
    End Sub

End Class
