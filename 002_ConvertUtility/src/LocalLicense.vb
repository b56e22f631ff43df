Public Class LocalLicense
    Public license_key As String = ""
    Public activation_password As String = ""
    Public product_code As String = ""
    Public machine_id As String = ""
    ''' <summary>
    ''' Date is a value type, so this holds Date.MinValue until assigned, never Nothing.
    ''' </summary>
    Public activated_at As Date
End Class
