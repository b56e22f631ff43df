Partial Class EditarTablaVacEnf
    Inherits System.Windows.Forms.Form

    Friend WithEvents ReSize1 As LarcomAndYoung.Windows.Forms.ReSize
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents tbEnf6D As System.Windows.Forms.TextBox
    Friend WithEvents tbEnf6B As System.Windows.Forms.TextBox
    Friend WithEvents tbVac6D As System.Windows.Forms.TextBox
    Friend WithEvents tbEnf6C As System.Windows.Forms.TextBox
    Friend WithEvents tbVac6B As System.Windows.Forms.TextBox
    Friend WithEvents tbEnf6A As System.Windows.Forms.TextBox
    Friend WithEvents tbVac6C As System.Windows.Forms.TextBox
    Friend WithEvents tbEnf4D As System.Windows.Forms.TextBox
    Friend WithEvents tbVac6A As System.Windows.Forms.TextBox
    Friend WithEvents tbEnf4B As System.Windows.Forms.TextBox
    Friend WithEvents tbVac4D As System.Windows.Forms.TextBox
    Friend WithEvents tbEnf4C As System.Windows.Forms.TextBox
    Friend WithEvents tbVac4B As System.Windows.Forms.TextBox
    Friend WithEvents tbEnf4A As System.Windows.Forms.TextBox
    Friend WithEvents tbVac4C As System.Windows.Forms.TextBox
    Friend WithEvents tbEnf5D As System.Windows.Forms.TextBox
    Friend WithEvents tbVac4A As System.Windows.Forms.TextBox
    Friend WithEvents tbEnf5B As System.Windows.Forms.TextBox
    Friend WithEvents tbVac5D As System.Windows.Forms.TextBox
    Friend WithEvents tbEnf5C As System.Windows.Forms.TextBox
    Friend WithEvents tbVac5B As System.Windows.Forms.TextBox
    Friend WithEvents tbEnf5A As System.Windows.Forms.TextBox
    Friend WithEvents tbVac5C As System.Windows.Forms.TextBox
    Friend WithEvents tbEnf3D As System.Windows.Forms.TextBox
    Friend WithEvents tbVac5A As System.Windows.Forms.TextBox
    Friend WithEvents tbEnf3B As System.Windows.Forms.TextBox
    Friend WithEvents tbVac3D As System.Windows.Forms.TextBox
    Friend WithEvents tbEnf3C As System.Windows.Forms.TextBox
    Friend WithEvents tbVac3B As System.Windows.Forms.TextBox
    Friend WithEvents tbEnf3A As System.Windows.Forms.TextBox
    Friend WithEvents tbVac3C As System.Windows.Forms.TextBox
    Friend WithEvents tbEnf2D As System.Windows.Forms.TextBox
    Friend WithEvents tbVac3A As System.Windows.Forms.TextBox
    Friend WithEvents tbEnf2B As System.Windows.Forms.TextBox
    Friend WithEvents tbVac2D As System.Windows.Forms.TextBox
    Friend WithEvents tbEnf2C As System.Windows.Forms.TextBox
    Friend WithEvents tbVac2B As System.Windows.Forms.TextBox
    Friend WithEvents tbEnf2A As System.Windows.Forms.TextBox
    Friend WithEvents tbVac2C As System.Windows.Forms.TextBox
    Friend WithEvents tbEnf1D As System.Windows.Forms.TextBox
    Friend WithEvents tbVac2A As System.Windows.Forms.TextBox
    Friend WithEvents tbEnf1C As System.Windows.Forms.TextBox
    Friend WithEvents tbVac1D As System.Windows.Forms.TextBox
    Friend WithEvents tbEnf1B As System.Windows.Forms.TextBox
    Friend WithEvents tbVac1C As System.Windows.Forms.TextBox

End Class
