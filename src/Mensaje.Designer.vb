Partial Class Mensaje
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

    Public WithEvents EtqMensaje As System.Windows.Forms.Label
    Public WithEvents BtnAceptar As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.EtqMensaje = New System.Windows.Forms.Label()
        Me.BtnAceptar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'EtqMensaje
        '
        Me.EtqMensaje.BackColor = System.Drawing.Color.Transparent
        Me.EtqMensaje.Location = New System.Drawing.Point(16, 16)
        Me.EtqMensaje.Name = "EtqMensaje"
        Me.EtqMensaje.Size = New System.Drawing.Size(360, 80)
        Me.EtqMensaje.TabIndex = 1
        '
        'BtnAceptar
        '
        Me.BtnAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnAceptar.Location = New System.Drawing.Point(152, 104)
        Me.BtnAceptar.Name = "BtnAceptar"
        Me.BtnAceptar.Size = New System.Drawing.Size(89, 25)
        Me.BtnAceptar.TabIndex = 0
        Me.BtnAceptar.Text = "&Aceptar"
        '
        'Mensaje
        '
        Me.AcceptButton = Me.BtnAceptar
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(392, 140)
        Me.Controls.Add(Me.EtqMensaje)
        Me.Controls.Add(Me.BtnAceptar)
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Mensaje"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
