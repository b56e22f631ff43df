Partial Class Contribuciones
    Inherits System.Windows.Forms.Form

End Class
