<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Imprimir
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbTitulo = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.rbReader = New System.Windows.Forms.RadioButton
        Me.rbImp = New System.Windows.Forms.RadioButton
        Me.ck1 = New System.Windows.Forms.CheckBox
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.ub1 = New System.Windows.Forms.Button
        Me.ub2 = New System.Windows.Forms.Button
        Me.PdfPrinter = New Gnostice.PDFOne.PDFPrinter.PDFPrinter
        Me.SuspendLayout()
        '
        'lbTitulo
        '
        Me.lbTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTitulo.ForeColor = System.Drawing.Color.Black
        Me.lbTitulo.Location = New System.Drawing.Point(12, 9)
        Me.lbTitulo.Name = "lbTitulo"
        Me.lbTitulo.Size = New System.Drawing.Size(380, 22)
        Me.lbTitulo.TabIndex = 0
        Me.lbTitulo.Text = "Imprimir"
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label38.Location = New System.Drawing.Point(12, 34)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(380, 5)
        Me.Label38.TabIndex = 1
        '
        'rbReader
        '
        Me.rbReader.AutoSize = True
        Me.rbReader.Checked = True
        Me.rbReader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbReader.Location = New System.Drawing.Point(24, 52)
        Me.rbReader.Name = "rbReader"
        Me.rbReader.Size = New System.Drawing.Size(120, 17)
        Me.rbReader.TabIndex = 2
        Me.rbReader.TabStop = True
        Me.rbReader.Text = "Ver en pantalla"
        Me.rbReader.UseVisualStyleBackColor = True
        '
        'rbImp
        '
        Me.rbImp.AutoSize = True
        Me.rbImp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbImp.Location = New System.Drawing.Point(24, 76)
        Me.rbImp.Name = "rbImp"
        Me.rbImp.Size = New System.Drawing.Size(120, 17)
        Me.rbImp.TabIndex = 3
        Me.rbImp.Text = "Imprimir"
        Me.rbImp.UseVisualStyleBackColor = True
        '
        'ck1
        '
        Me.ck1.AutoSize = True
        Me.ck1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck1.Location = New System.Drawing.Point(190, 52)
        Me.ck1.Name = "ck1"
        Me.ck1.Size = New System.Drawing.Size(190, 17)
        Me.ck1.TabIndex = 4
        Me.ck1.Text = "Incluir datos del preparador"
        Me.ck1.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 108)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(380, 16)
        Me.ProgressBar1.TabIndex = 5
        '
        'ub1
        '
        Me.ub1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ub1.Location = New System.Drawing.Point(206, 136)
        Me.ub1.Name = "ub1"
        Me.ub1.Size = New System.Drawing.Size(90, 28)
        Me.ub1.TabIndex = 6
        Me.ub1.Text = "Aceptar"
        Me.ub1.UseVisualStyleBackColor = True
        '
        'ub2
        '
        Me.ub2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ub2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ub2.Location = New System.Drawing.Point(302, 136)
        Me.ub2.Name = "ub2"
        Me.ub2.Size = New System.Drawing.Size(90, 28)
        Me.ub2.TabIndex = 7
        Me.ub2.Text = "Cancelar"
        Me.ub2.UseVisualStyleBackColor = True
        '
        'Imprimir
        '
        Me.AcceptButton = Me.ub1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.ub2
        Me.ClientSize = New System.Drawing.Size(404, 176)
        Me.Controls.Add(Me.ub2)
        Me.Controls.Add(Me.ub1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.ck1)
        Me.Controls.Add(Me.rbImp)
        Me.Controls.Add(Me.rbReader)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.lbTitulo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Imprimir"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Imprimir"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbTitulo As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents rbReader As System.Windows.Forms.RadioButton
    Friend WithEvents rbImp As System.Windows.Forms.RadioButton
    Friend WithEvents ck1 As System.Windows.Forms.CheckBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ub1 As System.Windows.Forms.Button
    Friend WithEvents ub2 As System.Windows.Forms.Button
    Friend PdfPrinter As Gnostice.PDFOne.PDFPrinter.PDFPrinter
End Class
