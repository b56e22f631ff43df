Option Strict Off
Option Explicit On

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Newtonsoft.Json


Partial Public Class ContribucionesInTx
    Inherits System.Windows.Forms.Form

    'sin las precauciones siguientes solo llega a funcionar en windows XP y puedes perder objetos de forma aleatoria
    'http://www.larcomandyoung.com/HelpsAndTips/Forms/Resizing/ResizeForms.htm
    '-----------------------------------------------------------------
    '-----------------------------------------------------------------
    Private ConnString As String = Database.GetMariaDBConnString()
    Dim FormInicializada As Boolean = False
    '-----------------------------------------------------------------
    '-----------------------------------------------------------------
    '-----------------------------------------------------------------
    Private Sub _HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.HandleCreated
        ' Enabling is held back until the handle exists, which is the precaution the note above
        ' warns about, and it relies on HostContainer having already been set in the constructor.
        ReSize1.Enabled = True
        ' Maximising comes after enabling so that the jump to full screen happens while ReSize1 is
        ' active and can scale the controls to it.
        Me.WindowState = FormWindowState.Maximized

    End Sub

    Public Sub New()
        ' In VB the field initialisers run right after this call, so ConnString is read from the
        ' database settings before InitializeComponent runs.
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
        ' Assigned after InitializeComponent so that the designer-built controls are in place when
        ' ReSize1 is pointed at this form.
        ReSize1.HostContainer = Me
    End Sub
End Class
