Partial Public Class ConfigCkComp
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms

#Region " Propiedades "
    ''' <summary>
    ''' Field initializers run on every construction, before InitializeComponent, so the connection
    ''' string is read once per form instance, and an exception from GetMariaDBConnString aborts
    ''' creating the form.
    ''' </summary>
    Private ConnString As String = Database.GetMariaDBConnString()
    Private HotSpot As ContentAlignment = ContentAlignment.MiddleCenter
    Private TextAlign As ContentAlignment = ContentAlignment.MiddleCenter
    Private TextAutoFit As gCursorLib.gCursor.eTextAutoFit = gCursorLib.gCursor.eTextAutoFit.NoneFit
    Private TextType As gCursorLib.gCursor.eType = gCursorLib.gCursor.eType.Normal
    Private TextFill As gCursorLib.gCursor.eTextFade = gCursorLib.gCursor.eTextFade.NoFade
    Private TextColor As Color = Color.Blue
    Private TextShadowColor As Color = Color.Black
    Private TextBoxColor As Color = Color.Blue
    Private TextBorderColor As Color = Color.Red
    Private ImageBoxColor As Color = Color.Orange
    Private ImageBorderColor As Color = Color.Black
    Private TextFont As Font = New Font("Arial", 12)
    ''' <summary>
    ''' VB array sizes give the upper index, so each of these four arrays has 139 slots, 0 through
    ''' 138, all Nothing until labels are assigned.
    ''' </summary>
    Private lbNuev(138) As Label
    Private lbTal1(138) As Label
    Private lbTal2(138) As Label
    Private lbCom(138) As Label
    ''' <summary>
    ''' A single FontDialog is created with the form and kept in this field.
    ''' </summary>
    Private dlg As FontDialog = New FontDialog
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on an explicit Dispose call, when disposing is
            ' True, and never during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is still disposed even if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
