Option Strict Off
Option Explicit On

Imports System.Drawing.Imaging
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports System.Drawing.Drawing2D
Imports System.Text.Json

Partial Public Class CrearEditarComp
    Inherits System.Windows.Forms.Form


    Private Async Function ConvertirCompania() As Task




        ' Without company permission, the error is shown and the function returns before the
        ' conversion dialog is created.
        If Not Database.TienePermisoCompanias() Then

            ' The message id is set first because the error dialog call takes no message argument.
            Variables.MsgId = "OpcionNoAutorizada"

            Call AimFunctions.ShowErrorDialog(Me)

            Exit Function

        End If


        Using sccf As New ConvertUtility.ConvertScr

            sccf.SetDataOfCompany(LoginScreen.TenantActual)
            sccf.ShowDialog()

            ' The dialog's results are read inside the Using block, before the dialog is disposed.
            Dim abrirConvertida As Boolean = sccf.getOpenOrNot()

            If abrirConvertida = True Then

                Dim compa As String = sccf.getNameToOpen()

                ' OpenCompany takes no arguments, so the chosen name reaches it through the shared
                ' FileToOpen value.
                Variables.FileToOpen = compa
                Await NomProcess.OpenCompany()

                ' The main screens are refreshed only if CompOn is set after the open finishes.
                If Variables.CompOn Then

                    MainScreen.SetCompanyData()
                    MdiMain.OpenMainScreen()
                    MdiMain.RestaurarBarraFormas()

                End If

            End If

        End Using

    End Function

    Private Async Sub ub5_Click(sender As Object, e As EventArgs) Handles ub5.Click
        Await ConvertirCompania()
    End Sub

End Class
