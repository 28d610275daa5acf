Partial Class Pregunta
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

    Public WithEvents EtqPregunta As System.Windows.Forms.Label
    Public WithEvents BtnSi As System.Windows.Forms.Button
    Public WithEvents BtnNo As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.EtqPregunta = New System.Windows.Forms.Label()
        Me.BtnSi = New System.Windows.Forms.Button()
        Me.BtnNo = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'EtqPregunta
        '
        Me.EtqPregunta.BackColor = System.Drawing.Color.Transparent
        Me.EtqPregunta.Location = New System.Drawing.Point(16, 16)
        Me.EtqPregunta.Name = "EtqPregunta"
        Me.EtqPregunta.Size = New System.Drawing.Size(360, 80)
        Me.EtqPregunta.TabIndex = 1
        '
        'BtnSi
        '
        Me.BtnSi.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.BtnSi.Location = New System.Drawing.Point(96, 104)
        Me.BtnSi.Name = "BtnSi"
        Me.BtnSi.Size = New System.Drawing.Size(89, 25)
        Me.BtnSi.TabIndex = 0
        Me.BtnSi.Text = "&Sí"
        '
        'BtnNo
        '
        Me.BtnNo.DialogResult = System.Windows.Forms.DialogResult.No
        Me.BtnNo.Location = New System.Drawing.Point(208, 104)
        Me.BtnNo.Name = "BtnNo"
        Me.BtnNo.Size = New System.Drawing.Size(89, 25)
        Me.BtnNo.TabIndex = 2
        Me.BtnNo.Text = "&No"
        '
        'Pregunta
        '
        Me.AcceptButton = Me.BtnSi
        Me.CancelButton = Me.BtnNo
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(392, 140)
        Me.Controls.Add(Me.EtqPregunta)
        Me.Controls.Add(Me.BtnSi)
        Me.Controls.Add(Me.BtnNo)
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Pregunta"
        Me.Text = "TelteRix PokerTec 2010"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
