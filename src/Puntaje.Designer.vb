Partial Class Puntaje
#Region "Código generado por el Diseñador Windows Forms "
    Inherits System.Windows.Forms.Form
    Public Sub New()
        MyBase.New()
        'Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()
    End Sub
    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Requerido por el Diseñador Windows Forms
    Private components As System.ComponentModel.IContainer

    Public WithEvents EtqPuntaje As System.Windows.Forms.Label
    Public WithEvents ListaPuntajes As System.Windows.Forms.ListBox
    Public WithEvents BtnAceptar As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.EtqPuntaje = New System.Windows.Forms.Label()
        Me.ListaPuntajes = New System.Windows.Forms.ListBox()
        Me.BtnAceptar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'EtqPuntaje
        '
        Me.EtqPuntaje.BackColor = System.Drawing.Color.Transparent
        Me.EtqPuntaje.Location = New System.Drawing.Point(16, 16)
        Me.EtqPuntaje.Name = "EtqPuntaje"
        Me.EtqPuntaje.Size = New System.Drawing.Size(360, 17)
        Me.EtqPuntaje.TabIndex = 2
        Me.EtqPuntaje.Text = "Mejores jugadores :"
        '
        'ListaPuntajes
        '
        Me.ListaPuntajes.Location = New System.Drawing.Point(16, 40)
        Me.ListaPuntajes.Name = "ListaPuntajes"
        Me.ListaPuntajes.Size = New System.Drawing.Size(360, 214)
        Me.ListaPuntajes.TabIndex = 1
        '
        'BtnAceptar
        '
        Me.BtnAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnAceptar.Location = New System.Drawing.Point(152, 264)
        Me.BtnAceptar.Name = "BtnAceptar"
        Me.BtnAceptar.Size = New System.Drawing.Size(89, 25)
        Me.BtnAceptar.TabIndex = 0
        Me.BtnAceptar.Text = "&Aceptar"
        '
        'Puntaje
        '
        Me.AcceptButton = Me.BtnAceptar
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(392, 300)
        Me.Controls.Add(Me.EtqPuntaje)
        Me.Controls.Add(Me.ListaPuntajes)
        Me.Controls.Add(Me.BtnAceptar)
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Puntaje"
        Me.Text = "Mejores jugadores"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
