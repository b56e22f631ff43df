Imports System.IO

Public Class badge
    Dim pathname As String
    ''' <summary>
    ''' Calls the Visual Basic library function by its full name because an unqualified IsNumeric
    ''' call here would resolve to this method itself.
    ''' </summary>
    Function isNumeric(input As String) As Boolean
        If Microsoft.VisualBasic.Information.IsNumeric(input) = True Then
            Return True
        Else
            Return False
        End If
    End Function
    Sub Generate_Tag(ByVal extension As String)
        ' Acts only when the folder held in pathname exists; the extension is expected with its
        ' leading dot, such as ".png".
        If Directory.Exists(pathname) Then

            Select Case extension
                Case ".jpg", ".png", ".gif", ".bmp"

                Case Else

            End Select

        End If
    End Sub

End Class
