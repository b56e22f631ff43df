Partial Class ContribucionesFondo
    Inherits System.Windows.Forms.Form
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
