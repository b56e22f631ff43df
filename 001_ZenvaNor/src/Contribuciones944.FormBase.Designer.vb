Partial Class Contribuciones944
    Inherits System.Windows.Forms.Form

End Class
