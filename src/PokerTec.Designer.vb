Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Diagnostics


Partial Friend Class PokerTec
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PokerTec))
		Me.DisTapar = New System.Windows.Forms.Panel()
		Me.DisJuego = New System.Windows.Forms.GroupBox()
		Me.TexCredito = New System.Windows.Forms.TextBox()
		Me.TexApuesta = New System.Windows.Forms.TextBox()
		Me.TexPuntaje = New System.Windows.Forms.TextBox()
		Me.EtqCredito = New System.Windows.Forms.Label()
		Me.EtqApuesta = New System.Windows.Forms.Label()
		Me.EtqNumeroPareja = New System.Windows.Forms.Label()
		Me.EtqNumeroDoblePareja = New System.Windows.Forms.Label()
		Me.EtqNumeroFigura = New System.Windows.Forms.Label()
		Me.EtqNumeroTrio = New System.Windows.Forms.Label()
		Me.EtqNumeroEscalera = New System.Windows.Forms.Label()
		Me.EtqNumeroColor = New System.Windows.Forms.Label()
		Me.EtqNumeroFull = New System.Windows.Forms.Label()
		Me.EtqNumeroPoker = New System.Windows.Forms.Label()
		Me.EtqNumeroEscaleraColor = New System.Windows.Forms.Label()
		Me.EtqNumeroRepoker = New System.Windows.Forms.Label()
		Me.EtqPareja = New System.Windows.Forms.Label()
		Me.EtqDoblePareja = New System.Windows.Forms.Label()
		Me.EtqFigura = New System.Windows.Forms.Label()
		Me.EtqTrio = New System.Windows.Forms.Label()
		Me.EtqEscalera = New System.Windows.Forms.Label()
		Me.EtqColor = New System.Windows.Forms.Label()
		Me.EtqFull = New System.Windows.Forms.Label()
		Me.EtqPoker = New System.Windows.Forms.Label()
		Me.EtqEscaleraColor = New System.Windows.Forms.Label()
		Me.EtqRepoker = New System.Windows.Forms.Label()
		Me.EtqPuntaje = New System.Windows.Forms.Label()
		Me.TexEstado = New System.Windows.Forms.TextBox()
		Me.DisMesa = New System.Windows.Forms.Panel()
		Me._CheckRetener_2 = New System.Windows.Forms.CheckBox()
		Me._CheckRetener_0 = New System.Windows.Forms.CheckBox()
		Me._CheckRetener_1 = New System.Windows.Forms.CheckBox()
		Me._CheckRetener_3 = New System.Windows.Forms.CheckBox()
		Me._CheckRetener_4 = New System.Windows.Forms.CheckBox()
		Me._Carta_0 = New System.Windows.Forms.PictureBox()
		Me._Carta_4 = New System.Windows.Forms.PictureBox()
		Me._Carta_3 = New System.Windows.Forms.PictureBox()
		Me._Carta_2 = New System.Windows.Forms.PictureBox()
		Me._Carta_1 = New System.Windows.Forms.PictureBox()
		Me.Image2 = New System.Windows.Forms.PictureBox()
		Me.EtqEstado = New System.Windows.Forms.Label()
		Me.FotoImagen = New System.Windows.Forms.PictureBox()
		Me.EtqFecha = New System.Windows.Forms.Label()
		Me.Carta = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(components)
		Me.CheckRetener = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(components)
		Me.MenuBaraja0 = New System.Windows.Forms.MenuItem()
		Me.MenuBaraja1 = New System.Windows.Forms.MenuItem()
		Me.MenuCartaSonidoSi = New System.Windows.Forms.MenuItem()
		Me.MenuCartaSonidoNo = New System.Windows.Forms.MenuItem()
		Me.MenuCredito80 = New System.Windows.Forms.MenuItem()
		Me.MenuCredito120 = New System.Windows.Forms.MenuItem()
		Me.MenuCredito180 = New System.Windows.Forms.MenuItem()
		Me.MenuMultimediaVozSi = New System.Windows.Forms.MenuItem()
		Me.MenuMultimediaVozNo = New System.Windows.Forms.MenuItem()
		Me.MenuPrediccion1 = New System.Windows.Forms.MenuItem()
		Me.MenuPrediccion2 = New System.Windows.Forms.MenuItem()
		Me.MenuSinImagenFondo = New System.Windows.Forms.MenuItem()
		Me.MenuLinea1 = New System.Windows.Forms.MenuItem()
		Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
		Me.MenuJuego = New System.Windows.Forms.MenuItem()
		Me.MenuFin = New System.Windows.Forms.MenuItem()
		Me.MenuCreditos = New System.Windows.Forms.MenuItem()
		Me.MenuMultimedia = New System.Windows.Forms.MenuItem()
		Me.MenuCarta = New System.Windows.Forms.MenuItem()
		Me.MenuVoz = New System.Windows.Forms.MenuItem()
		Me.MenuPredicciones = New System.Windows.Forms.MenuItem()
		Me.MenuBarajas = New System.Windows.Forms.MenuItem()
		Me.MenuPuntaje = New System.Windows.Forms.MenuItem()
		Me.MenuSalir = New System.Windows.Forms.MenuItem()
		Me.MenuPantalla = New System.Windows.Forms.MenuItem()
		Me.MenuImagenFondo1 = New System.Windows.Forms.MenuItem()
		Me.MenuImagenFondo2 = New System.Windows.Forms.MenuItem()
		Me.MenuImagenFondo3 = New System.Windows.Forms.MenuItem()
		Me.MenuImagenArchivo = New System.Windows.Forms.MenuItem()
		Me.MenuPrograma = New System.Windows.Forms.MenuItem()
		Me.MenuAyuda = New System.Windows.Forms.MenuItem()
		Me.MenuTelteRix = New System.Windows.Forms.MenuItem()
		Me.MenuDonacion = New System.Windows.Forms.MenuItem()
		Me.MenuLinea = New System.Windows.Forms.MenuItem()
		Me.MenuAcerca = New System.Windows.Forms.MenuItem()
		Me.BtnDevolver = New System.Windows.Forms.Button()
		Me.BtnCartas = New System.Windows.Forms.Button()
		Me.BtnApostar = New System.Windows.Forms.Button()
		Me.BtnServido = New System.Windows.Forms.Button()
		Me.BtnJugador = New System.Windows.Forms.Button()
		Me.Ayuda = New System.Windows.Forms.HelpProvider()
		Me.ImagenJugadorPC = New System.Windows.Forms.PictureBox()
		Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
		Me.TexURL = New System.Windows.Forms.TextBox()
		Me.BtnTTVolver = New System.Windows.Forms.Button()
		Me.WebPropaganda = New AxSHDocVw.AxWebBrowser()
		Me.Temporizador = New System.Windows.Forms.Timer(Me.components)
		Me.DisJuego.SuspendLayout()
		Me.DisMesa.SuspendLayout()
		CType(Me._Carta_0,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me._Carta_4,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me._Carta_3,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me._Carta_2,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me._Carta_1,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.Image2,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.FotoImagen,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.Carta,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.CheckRetener,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.ImagenJugadorPC,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.WebPropaganda,System.ComponentModel.ISupportInitialize).BeginInit
		Me.SuspendLayout
		'
		'DisTapar
		'
		Me.DisTapar.BackColor = System.Drawing.Color.FromARGB(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(192,Byte),Integer))
		Me.DisTapar.Cursor = System.Windows.Forms.Cursors.Default
		Me.DisTapar.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.DisTapar.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DisTapar.Location = New System.Drawing.Point(56, 312)
		Me.DisTapar.Name = "DisTapar"
		Me.DisTapar.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DisTapar.Size = New System.Drawing.Size(473, 161)
		Me.DisTapar.TabIndex = 49
		Me.DisTapar.Text = "Frame1"
		Me.DisTapar.Visible = false
		'
		'DisJuego
		'
		Me.DisJuego.BackColor = System.Drawing.Color.Transparent
		Me.DisJuego.Controls.Add(Me.TexCredito)
		Me.DisJuego.Controls.Add(Me.TexApuesta)
		Me.DisJuego.Controls.Add(Me.TexPuntaje)
		Me.DisJuego.Controls.Add(Me.EtqCredito)
		Me.DisJuego.Controls.Add(Me.EtqApuesta)
		Me.DisJuego.Controls.Add(Me.EtqNumeroPareja)
		Me.DisJuego.Controls.Add(Me.EtqNumeroDoblePareja)
		Me.DisJuego.Controls.Add(Me.EtqNumeroFigura)
		Me.DisJuego.Controls.Add(Me.EtqNumeroTrio)
		Me.DisJuego.Controls.Add(Me.EtqNumeroEscalera)
		Me.DisJuego.Controls.Add(Me.EtqNumeroColor)
		Me.DisJuego.Controls.Add(Me.EtqNumeroFull)
		Me.DisJuego.Controls.Add(Me.EtqNumeroPoker)
		Me.DisJuego.Controls.Add(Me.EtqNumeroEscaleraColor)
		Me.DisJuego.Controls.Add(Me.EtqNumeroRepoker)
		Me.DisJuego.Controls.Add(Me.EtqPareja)
		Me.DisJuego.Controls.Add(Me.EtqDoblePareja)
		Me.DisJuego.Controls.Add(Me.EtqFigura)
		Me.DisJuego.Controls.Add(Me.EtqTrio)
		Me.DisJuego.Controls.Add(Me.EtqEscalera)
		Me.DisJuego.Controls.Add(Me.EtqColor)
		Me.DisJuego.Controls.Add(Me.EtqFull)
		Me.DisJuego.Controls.Add(Me.EtqPoker)
		Me.DisJuego.Controls.Add(Me.EtqEscaleraColor)
		Me.DisJuego.Controls.Add(Me.EtqRepoker)
		Me.DisJuego.Controls.Add(Me.EtqPuntaje)
		Me.DisJuego.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.DisJuego.ForeColor = System.Drawing.Color.White
		Me.DisJuego.Location = New System.Drawing.Point(584, 136)
		Me.DisJuego.Name = "DisJuego"
		Me.DisJuego.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DisJuego.Size = New System.Drawing.Size(177, 261)
		Me.DisJuego.TabIndex = 14
		Me.DisJuego.TabStop = false
		Me.DisJuego.Text = "Juego"
		'
		'TexCredito
		'
		Me.TexCredito.AcceptsReturn = true
		Me.TexCredito.BackColor = System.Drawing.SystemColors.Window
		Me.TexCredito.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TexCredito.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.TexCredito.ForeColor = System.Drawing.Color.Red
		Me.TexCredito.Location = New System.Drawing.Point(16, 33)
		Me.TexCredito.MaxLength = 0
		Me.TexCredito.Name = "TexCredito"
		Me.TexCredito.ReadOnly = true
		Me.TexCredito.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TexCredito.Size = New System.Drawing.Size(65, 26)
		Me.TexCredito.TabIndex = 45
		Me.TexCredito.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'TexApuesta
		'
		Me.TexApuesta.AcceptsReturn = true
		Me.TexApuesta.BackColor = System.Drawing.SystemColors.Window
		Me.TexApuesta.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TexApuesta.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.TexApuesta.ForeColor = System.Drawing.Color.Blue
		Me.TexApuesta.Location = New System.Drawing.Point(96, 33)
		Me.TexApuesta.MaxLength = 0
		Me.TexApuesta.Name = "TexApuesta"
		Me.TexApuesta.ReadOnly = true
		Me.TexApuesta.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TexApuesta.Size = New System.Drawing.Size(65, 26)
		Me.TexApuesta.TabIndex = 44
		Me.TexApuesta.Text = "0"
		Me.TexApuesta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'TexPuntaje
		'
		Me.TexPuntaje.AcceptsReturn = true
		Me.TexPuntaje.BackColor = System.Drawing.SystemColors.Window
		Me.TexPuntaje.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TexPuntaje.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.TexPuntaje.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TexPuntaje.Location = New System.Drawing.Point(64, 230)
		Me.TexPuntaje.MaxLength = 0
		Me.TexPuntaje.Name = "TexPuntaje"
		Me.TexPuntaje.ReadOnly = true
		Me.TexPuntaje.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TexPuntaje.Size = New System.Drawing.Size(100, 20)
		Me.TexPuntaje.TabIndex = 22
		Me.TexPuntaje.Text = "0"
		Me.TexPuntaje.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'EtqCredito
		'
		Me.EtqCredito.AutoSize = true
		Me.EtqCredito.BackColor = System.Drawing.Color.Transparent
		Me.EtqCredito.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtqCredito.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.EtqCredito.ForeColor = System.Drawing.Color.White
		Me.EtqCredito.Location = New System.Drawing.Point(16, 16)
		Me.EtqCredito.Name = "EtqCredito"
		Me.EtqCredito.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtqCredito.Size = New System.Drawing.Size(41, 14)
		Me.EtqCredito.TabIndex = 47
		Me.EtqCredito.Text = "Crédito"
		'
		'EtqApuesta
		'
		Me.EtqApuesta.AutoSize = true
		Me.EtqApuesta.BackColor = System.Drawing.Color.Transparent
		Me.EtqApuesta.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtqApuesta.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.EtqApuesta.ForeColor = System.Drawing.Color.White
		Me.EtqApuesta.Location = New System.Drawing.Point(112, 16)
		Me.EtqApuesta.Name = "EtqApuesta"
		Me.EtqApuesta.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtqApuesta.Size = New System.Drawing.Size(48, 14)
		Me.EtqApuesta.TabIndex = 46
		Me.EtqApuesta.Text = "Apuesta"
		'
		'EtqNumeroPareja
		'
		Me.EtqNumeroPareja.AutoSize = true
		Me.EtqNumeroPareja.BackColor = System.Drawing.Color.Transparent
		Me.EtqNumeroPareja.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtqNumeroPareja.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.EtqNumeroPareja.ForeColor = System.Drawing.Color.White
		Me.EtqNumeroPareja.Location = New System.Drawing.Point(152, 208)
		Me.EtqNumeroPareja.Name = "EtqNumeroPareja"
		Me.EtqNumeroPareja.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtqNumeroPareja.Size = New System.Drawing.Size(13, 14)
		Me.EtqNumeroPareja.TabIndex = 43
		Me.EtqNumeroPareja.Text = "0"
		Me.EtqNumeroPareja.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'EtqNumeroDoblePareja
		'
		Me.EtqNumeroDoblePareja.AutoSize = true
		Me.EtqNumeroDoblePareja.BackColor = System.Drawing.Color.Transparent
		Me.EtqNumeroDoblePareja.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtqNumeroDoblePareja.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.EtqNumeroDoblePareja.ForeColor = System.Drawing.Color.White
		Me.EtqNumeroDoblePareja.Location = New System.Drawing.Point(152, 192)
		Me.EtqNumeroDoblePareja.Name = "EtqNumeroDoblePareja"
		Me.EtqNumeroDoblePareja.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtqNumeroDoblePareja.Size = New System.Drawing.Size(13, 14)
		Me.EtqNumeroDoblePareja.TabIndex = 42
		Me.EtqNumeroDoblePareja.Text = "0"
		Me.EtqNumeroDoblePareja.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'EtqNumeroFigura
		'
		Me.EtqNumeroFigura.AutoSize = true
		Me.EtqNumeroFigura.BackColor = System.Drawing.Color.Transparent
		Me.EtqNumeroFigura.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtqNumeroFigura.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.EtqNumeroFigura.ForeColor = System.Drawing.Color.White
		Me.EtqNumeroFigura.Location = New System.Drawing.Point(152, 176)
		Me.EtqNumeroFigura.Name = "EtqNumeroFigura"
		Me.EtqNumeroFigura.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtqNumeroFigura.Size = New System.Drawing.Size(13, 14)
		Me.EtqNumeroFigura.TabIndex = 41
		Me.EtqNumeroFigura.Text = "0"
		Me.EtqNumeroFigura.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'EtqNumeroTrio
		'
		Me.EtqNumeroTrio.AutoSize = true
		Me.EtqNumeroTrio.BackColor = System.Drawing.Color.Transparent
		Me.EtqNumeroTrio.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtqNumeroTrio.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.EtqNumeroTrio.ForeColor = System.Drawing.Color.White
		Me.EtqNumeroTrio.Location = New System.Drawing.Point(152, 160)
		Me.EtqNumeroTrio.Name = "EtqNumeroTrio"
		Me.EtqNumeroTrio.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtqNumeroTrio.Size = New System.Drawing.Size(13, 14)
		Me.EtqNumeroTrio.TabIndex = 40
		Me.EtqNumeroTrio.Text = "0"
		Me.EtqNumeroTrio.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'EtqNumeroEscalera
		'
		Me.EtqNumeroEscalera.AutoSize = true
		Me.EtqNumeroEscalera.BackColor = System.Drawing.Color.Transparent
		Me.EtqNumeroEscalera.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtqNumeroEscalera.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.EtqNumeroEscalera.ForeColor = System.Drawing.Color.White
		Me.EtqNumeroEscalera.Location = New System.Drawing.Point(152, 144)
		Me.EtqNumeroEscalera.Name = "EtqNumeroEscalera"
		Me.EtqNumeroEscalera.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtqNumeroEscalera.Size = New System.Drawing.Size(13, 14)
		Me.EtqNumeroEscalera.TabIndex = 39
		Me.EtqNumeroEscalera.Text = "0"
		Me.EtqNumeroEscalera.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'EtqNumeroColor
		'
		Me.EtqNumeroColor.AutoSize = true
		Me.EtqNumeroColor.BackColor = System.Drawing.Color.Transparent
		Me.EtqNumeroColor.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtqNumeroColor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.EtqNumeroColor.ForeColor = System.Drawing.Color.White
		Me.EtqNumeroColor.Location = New System.Drawing.Point(152, 128)
		Me.EtqNumeroColor.Name = "EtqNumeroColor"
		Me.EtqNumeroColor.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtqNumeroColor.Size = New System.Drawing.Size(13, 14)
		Me.EtqNumeroColor.TabIndex = 38
		Me.EtqNumeroColor.Text = "0"
		Me.EtqNumeroColor.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'EtqNumeroFull
		'
		Me.EtqNumeroFull.AutoSize = true
		Me.EtqNumeroFull.BackColor = System.Drawing.Color.Transparent
		Me.EtqNumeroFull.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtqNumeroFull.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.EtqNumeroFull.ForeColor = System.Drawing.Color.White
		Me.EtqNumeroFull.Location = New System.Drawing.Point(152, 112)
		Me.EtqNumeroFull.Name = "EtqNumeroFull"
		Me.EtqNumeroFull.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtqNumeroFull.Size = New System.Drawing.Size(13, 14)
		Me.EtqNumeroFull.TabIndex = 37
		Me.EtqNumeroFull.Text = "0"
		Me.EtqNumeroFull.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'EtqNumeroPoker
		'
		Me.EtqNumeroPoker.AutoSize = true
		Me.EtqNumeroPoker.BackColor = System.Drawing.Color.Transparent
		Me.EtqNumeroPoker.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtqNumeroPoker.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.EtqNumeroPoker.ForeColor = System.Drawing.Color.White
		Me.EtqNumeroPoker.Location = New System.Drawing.Point(152, 96)
		Me.EtqNumeroPoker.Name = "EtqNumeroPoker"
		Me.EtqNumeroPoker.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtqNumeroPoker.Size = New System.Drawing.Size(13, 14)
		Me.EtqNumeroPoker.TabIndex = 36
		Me.EtqNumeroPoker.Text = "0"
		Me.EtqNumeroPoker.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'EtqNumeroEscaleraColor
		'
		Me.EtqNumeroEscaleraColor.AutoSize = true
		Me.EtqNumeroEscaleraColor.BackColor = System.Drawing.Color.Transparent
		Me.EtqNumeroEscaleraColor.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtqNumeroEscaleraColor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.EtqNumeroEscaleraColor.ForeColor = System.Drawing.Color.White
		Me.EtqNumeroEscaleraColor.Location = New System.Drawing.Point(152, 80)
		Me.EtqNumeroEscaleraColor.Name = "EtqNumeroEscaleraColor"
		Me.EtqNumeroEscaleraColor.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtqNumeroEscaleraColor.Size = New System.Drawing.Size(13, 14)
		Me.EtqNumeroEscaleraColor.TabIndex = 35
		Me.EtqNumeroEscaleraColor.Text = "0"
		Me.EtqNumeroEscaleraColor.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'EtqNumeroRepoker
		'
		Me.EtqNumeroRepoker.AutoSize = true
		Me.EtqNumeroRepoker.BackColor = System.Drawing.Color.Transparent
		Me.EtqNumeroRepoker.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtqNumeroRepoker.Enabled = false
		Me.EtqNumeroRepoker.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.EtqNumeroRepoker.ForeColor = System.Drawing.Color.White
		Me.EtqNumeroRepoker.Location = New System.Drawing.Point(152, 64)
		Me.EtqNumeroRepoker.Name = "EtqNumeroRepoker"
		Me.EtqNumeroRepoker.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtqNumeroRepoker.Size = New System.Drawing.Size(13, 14)
		Me.EtqNumeroRepoker.TabIndex = 34
		Me.EtqNumeroRepoker.Text = "0"
		Me.EtqNumeroRepoker.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'EtqPareja
		'
		Me.EtqPareja.AutoSize = true
		Me.EtqPareja.BackColor = System.Drawing.Color.Transparent
		Me.EtqPareja.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtqPareja.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.EtqPareja.ForeColor = System.Drawing.Color.White
		Me.EtqPareja.Location = New System.Drawing.Point(16, 208)
		Me.EtqPareja.Name = "EtqPareja"
		Me.EtqPareja.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtqPareja.Size = New System.Drawing.Size(25, 14)
		Me.EtqPareja.TabIndex = 33
		Me.EtqPareja.Text = "Par"
		'
		'EtqDoblePareja
		'
		Me.EtqDoblePareja.AutoSize = true
		Me.EtqDoblePareja.BackColor = System.Drawing.Color.Transparent
		Me.EtqDoblePareja.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtqDoblePareja.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.EtqDoblePareja.ForeColor = System.Drawing.Color.White
		Me.EtqDoblePareja.Location = New System.Drawing.Point(16, 192)
		Me.EtqDoblePareja.Name = "EtqDoblePareja"
		Me.EtqDoblePareja.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtqDoblePareja.Size = New System.Drawing.Size(59, 14)
		Me.EtqDoblePareja.TabIndex = 32
		Me.EtqDoblePareja.Text = "Doble par"
		'
		'EtqFigura
		'
		Me.EtqFigura.AutoSize = true
		Me.EtqFigura.BackColor = System.Drawing.Color.Transparent
		Me.EtqFigura.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtqFigura.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.EtqFigura.ForeColor = System.Drawing.Color.White
		Me.EtqFigura.Location = New System.Drawing.Point(16, 176)
		Me.EtqFigura.Name = "EtqFigura"
		Me.EtqFigura.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtqFigura.Size = New System.Drawing.Size(41, 14)
		Me.EtqFigura.TabIndex = 31
		Me.EtqFigura.Text = "Figura"
		'
		'EtqTrio
		'
		Me.EtqTrio.AutoSize = true
		Me.EtqTrio.BackColor = System.Drawing.Color.Transparent
		Me.EtqTrio.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtqTrio.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.EtqTrio.ForeColor = System.Drawing.Color.White
		Me.EtqTrio.Location = New System.Drawing.Point(16, 160)
		Me.EtqTrio.Name = "EtqTrio"
		Me.EtqTrio.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtqTrio.Size = New System.Drawing.Size(28, 14)
		Me.EtqTrio.TabIndex = 30
		Me.EtqTrio.Text = "Trío"
		'
		'EtqEscalera
		'
		Me.EtqEscalera.AutoSize = true
		Me.EtqEscalera.BackColor = System.Drawing.Color.Transparent
		Me.EtqEscalera.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtqEscalera.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.EtqEscalera.ForeColor = System.Drawing.Color.White
		Me.EtqEscalera.Location = New System.Drawing.Point(16, 144)
		Me.EtqEscalera.Name = "EtqEscalera"
		Me.EtqEscalera.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtqEscalera.Size = New System.Drawing.Size(53, 14)
		Me.EtqEscalera.TabIndex = 29
		Me.EtqEscalera.Text = "Escalera"
		'
		'EtqColor
		'
		Me.EtqColor.AutoSize = true
		Me.EtqColor.BackColor = System.Drawing.Color.Transparent
		Me.EtqColor.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtqColor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.EtqColor.ForeColor = System.Drawing.Color.White
		Me.EtqColor.Location = New System.Drawing.Point(16, 128)
		Me.EtqColor.Name = "EtqColor"
		Me.EtqColor.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtqColor.Size = New System.Drawing.Size(37, 14)
		Me.EtqColor.TabIndex = 28
		Me.EtqColor.Text = "Color"
		'
		'EtqFull
		'
		Me.EtqFull.AutoSize = true
		Me.EtqFull.BackColor = System.Drawing.Color.Transparent
		Me.EtqFull.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtqFull.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.EtqFull.ForeColor = System.Drawing.Color.White
		Me.EtqFull.Location = New System.Drawing.Point(16, 112)
		Me.EtqFull.Name = "EtqFull"
		Me.EtqFull.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtqFull.Size = New System.Drawing.Size(26, 14)
		Me.EtqFull.TabIndex = 27
		Me.EtqFull.Text = "Full"
		'
		'EtqPoker
		'
		Me.EtqPoker.AutoSize = true
		Me.EtqPoker.BackColor = System.Drawing.Color.Transparent
		Me.EtqPoker.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtqPoker.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.EtqPoker.ForeColor = System.Drawing.Color.White
		Me.EtqPoker.Location = New System.Drawing.Point(16, 96)
		Me.EtqPoker.Name = "EtqPoker"
		Me.EtqPoker.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtqPoker.Size = New System.Drawing.Size(40, 14)
		Me.EtqPoker.TabIndex = 26
		Me.EtqPoker.Text = "Poker"
		'
		'EtqEscaleraColor
		'
		Me.EtqEscaleraColor.AutoSize = true
		Me.EtqEscaleraColor.BackColor = System.Drawing.Color.Transparent
		Me.EtqEscaleraColor.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtqEscaleraColor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.EtqEscaleraColor.ForeColor = System.Drawing.Color.White
		Me.EtqEscaleraColor.Location = New System.Drawing.Point(16, 80)
		Me.EtqEscaleraColor.Name = "EtqEscaleraColor"
		Me.EtqEscaleraColor.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtqEscaleraColor.Size = New System.Drawing.Size(84, 14)
		Me.EtqEscaleraColor.TabIndex = 25
		Me.EtqEscaleraColor.Text = "Escalera color"
		'
		'EtqRepoker
		'
		Me.EtqRepoker.AutoSize = true
		Me.EtqRepoker.BackColor = System.Drawing.Color.Transparent
		Me.EtqRepoker.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtqRepoker.Enabled = false
		Me.EtqRepoker.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.EtqRepoker.ForeColor = System.Drawing.Color.White
		Me.EtqRepoker.Location = New System.Drawing.Point(16, 64)
		Me.EtqRepoker.Name = "EtqRepoker"
		Me.EtqRepoker.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtqRepoker.Size = New System.Drawing.Size(54, 14)
		Me.EtqRepoker.TabIndex = 24
		Me.EtqRepoker.Text = "Repóker"
		'
		'EtqPuntaje
		'
		Me.EtqPuntaje.AutoSize = true
		Me.EtqPuntaje.BackColor = System.Drawing.Color.Transparent
		Me.EtqPuntaje.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtqPuntaje.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.EtqPuntaje.ForeColor = System.Drawing.Color.White
		Me.EtqPuntaje.Location = New System.Drawing.Point(16, 229)
		Me.EtqPuntaje.Name = "EtqPuntaje"
		Me.EtqPuntaje.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtqPuntaje.Size = New System.Drawing.Size(48, 14)
		Me.EtqPuntaje.TabIndex = 23
		Me.EtqPuntaje.Text = "Puntaje :"
		'
		'TexEstado
		'
		Me.TexEstado.AcceptsReturn = true
		Me.TexEstado.BackColor = System.Drawing.SystemColors.Window
		Me.TexEstado.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TexEstado.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.TexEstado.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TexEstado.Location = New System.Drawing.Point(104, 488)
		Me.TexEstado.MaxLength = 0
		Me.TexEstado.Name = "TexEstado"
		Me.TexEstado.ReadOnly = true
		Me.TexEstado.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TexEstado.Size = New System.Drawing.Size(473, 20)
		Me.TexEstado.TabIndex = 13
		'
		'DisMesa
		'
		Me.DisMesa.BackColor = System.Drawing.Color.Transparent
		Me.DisMesa.Controls.Add(Me._CheckRetener_2)
		Me.DisMesa.Controls.Add(Me._CheckRetener_0)
		Me.DisMesa.Controls.Add(Me._CheckRetener_1)
		Me.DisMesa.Controls.Add(Me._CheckRetener_3)
		Me.DisMesa.Controls.Add(Me._CheckRetener_4)
		Me.DisMesa.Controls.Add(Me._Carta_0)
		Me.DisMesa.Controls.Add(Me._Carta_4)
		Me.DisMesa.Controls.Add(Me._Carta_3)
		Me.DisMesa.Controls.Add(Me._Carta_2)
		Me.DisMesa.Controls.Add(Me._Carta_1)
		Me.DisMesa.Controls.Add(Me.Image2)
		Me.DisMesa.Cursor = System.Windows.Forms.Cursors.Default
		Me.DisMesa.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.DisMesa.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DisMesa.Location = New System.Drawing.Point(8, 64)
		Me.DisMesa.Name = "DisMesa"
		Me.DisMesa.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DisMesa.Size = New System.Drawing.Size(569, 233)
		Me.DisMesa.TabIndex = 12
		'
		'_CheckRetener_2
		'
		Me._CheckRetener_2.BackColor = System.Drawing.Color.FromARGB(CType(CType(0,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(0,Byte),Integer))
		Me._CheckRetener_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._CheckRetener_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me._CheckRetener_2.ForeColor = System.Drawing.Color.Lime
		Me.CheckRetener.SetIndex(Me._CheckRetener_2, CType(2,Short))
		Me._CheckRetener_2.Location = New System.Drawing.Point(248, 200)
		Me._CheckRetener_2.Name = "_CheckRetener_2"
		Me._CheckRetener_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._CheckRetener_2.Size = New System.Drawing.Size(78, 17)
		Me._CheckRetener_2.TabIndex = 7
		Me._CheckRetener_2.Text = "Retener"
		Me._CheckRetener_2.UseVisualStyleBackColor = false
		'
		'_CheckRetener_0
		'
		Me._CheckRetener_0.BackColor = System.Drawing.Color.FromARGB(CType(CType(0,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(0,Byte),Integer))
		Me._CheckRetener_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._CheckRetener_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me._CheckRetener_0.ForeColor = System.Drawing.Color.Lime
		Me.CheckRetener.SetIndex(Me._CheckRetener_0, CType(0,Short))
		Me._CheckRetener_0.Location = New System.Drawing.Point(40, 200)
		Me._CheckRetener_0.Name = "_CheckRetener_0"
		Me._CheckRetener_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._CheckRetener_0.Size = New System.Drawing.Size(78, 17)
		Me._CheckRetener_0.TabIndex = 5
		Me._CheckRetener_0.Text = "Retener"
		Me._CheckRetener_0.UseVisualStyleBackColor = false
		'
		'_CheckRetener_1
		'
		Me._CheckRetener_1.BackColor = System.Drawing.Color.FromARGB(CType(CType(0,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(0,Byte),Integer))
		Me._CheckRetener_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._CheckRetener_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me._CheckRetener_1.ForeColor = System.Drawing.Color.Lime
		Me.CheckRetener.SetIndex(Me._CheckRetener_1, CType(1,Short))
		Me._CheckRetener_1.Location = New System.Drawing.Point(144, 200)
		Me._CheckRetener_1.Name = "_CheckRetener_1"
		Me._CheckRetener_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._CheckRetener_1.Size = New System.Drawing.Size(78, 17)
		Me._CheckRetener_1.TabIndex = 6
		Me._CheckRetener_1.Text = "Retener"
		Me._CheckRetener_1.UseVisualStyleBackColor = false
		'
		'_CheckRetener_3
		'
		Me._CheckRetener_3.BackColor = System.Drawing.Color.FromARGB(CType(CType(0,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(0,Byte),Integer))
		Me._CheckRetener_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._CheckRetener_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me._CheckRetener_3.ForeColor = System.Drawing.Color.Lime
		Me.CheckRetener.SetIndex(Me._CheckRetener_3, CType(3,Short))
		Me._CheckRetener_3.Location = New System.Drawing.Point(352, 200)
		Me._CheckRetener_3.Name = "_CheckRetener_3"
		Me._CheckRetener_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._CheckRetener_3.Size = New System.Drawing.Size(78, 17)
		Me._CheckRetener_3.TabIndex = 8
		Me._CheckRetener_3.Text = "Retener"
		Me._CheckRetener_3.UseVisualStyleBackColor = false
		'
		'_CheckRetener_4
		'
		Me._CheckRetener_4.BackColor = System.Drawing.Color.FromARGB(CType(CType(0,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(0,Byte),Integer))
		Me._CheckRetener_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._CheckRetener_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me._CheckRetener_4.ForeColor = System.Drawing.Color.Lime
		Me.CheckRetener.SetIndex(Me._CheckRetener_4, CType(4,Short))
		Me._CheckRetener_4.Location = New System.Drawing.Point(456, 200)
		Me._CheckRetener_4.Name = "_CheckRetener_4"
		Me._CheckRetener_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._CheckRetener_4.Size = New System.Drawing.Size(76, 17)
		Me._CheckRetener_4.TabIndex = 9
		Me._CheckRetener_4.Text = "Retener"
		Me._CheckRetener_4.UseVisualStyleBackColor = false
		'
		'_Carta_0
		'
		Me._Carta_0.BackgroundImage = CType(resources.GetObject("_Carta_0.BackgroundImage"),System.Drawing.Image)
		Me._Carta_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.Carta.SetIndex(Me._Carta_0, CType(0,Short))
		Me._Carta_0.Location = New System.Drawing.Point(24, 55)
		Me._Carta_0.Name = "_Carta_0"
		Me._Carta_0.Size = New System.Drawing.Size(94, 131)
		Me._Carta_0.TabIndex = 53
		Me._Carta_0.TabStop = false
		'
		'_Carta_4
		'
		Me._Carta_4.BackgroundImage = CType(resources.GetObject("_Carta_4.BackgroundImage"),System.Drawing.Image)
		Me._Carta_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Carta.SetIndex(Me._Carta_4, CType(4,Short))
		Me._Carta_4.Location = New System.Drawing.Point(440, 56)
		Me._Carta_4.Name = "_Carta_4"
		Me._Carta_4.Size = New System.Drawing.Size(94, 131)
		Me._Carta_4.TabIndex = 54
		Me._Carta_4.TabStop = false
		'
		'_Carta_3
		'
		Me._Carta_3.BackgroundImage = CType(resources.GetObject("_Carta_3.BackgroundImage"),System.Drawing.Image)
		Me._Carta_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Carta.SetIndex(Me._Carta_3, CType(3,Short))
		Me._Carta_3.Location = New System.Drawing.Point(336, 56)
		Me._Carta_3.Name = "_Carta_3"
		Me._Carta_3.Size = New System.Drawing.Size(94, 131)
		Me._Carta_3.TabIndex = 55
		Me._Carta_3.TabStop = false
		'
		'_Carta_2
		'
		Me._Carta_2.BackgroundImage = CType(resources.GetObject("_Carta_2.BackgroundImage"),System.Drawing.Image)
		Me._Carta_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Carta.SetIndex(Me._Carta_2, CType(2,Short))
		Me._Carta_2.Location = New System.Drawing.Point(232, 56)
		Me._Carta_2.Name = "_Carta_2"
		Me._Carta_2.Size = New System.Drawing.Size(94, 131)
		Me._Carta_2.TabIndex = 56
		Me._Carta_2.TabStop = false
		'
		'_Carta_1
		'
		Me._Carta_1.BackgroundImage = CType(resources.GetObject("_Carta_1.BackgroundImage"),System.Drawing.Image)
		Me._Carta_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Carta.SetIndex(Me._Carta_1, CType(1,Short))
		Me._Carta_1.Location = New System.Drawing.Point(128, 56)
		Me._Carta_1.Name = "_Carta_1"
		Me._Carta_1.Size = New System.Drawing.Size(94, 131)
		Me._Carta_1.TabIndex = 57
		Me._Carta_1.TabStop = false
		'
		'Image2
		'
		Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image2.Image = CType(resources.GetObject("Image2.Image"),System.Drawing.Image)
		Me.Image2.Location = New System.Drawing.Point(0, 0)
		Me.Image2.Name = "Image2"
		Me.Image2.Size = New System.Drawing.Size(564, 230)
		Me.Image2.TabIndex = 58
		Me.Image2.TabStop = false
		'
		'EtqEstado
		'
		Me.EtqEstado.AutoSize = true
		Me.EtqEstado.BackColor = System.Drawing.Color.Transparent
		Me.EtqEstado.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtqEstado.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.EtqEstado.ForeColor = System.Drawing.Color.White
		Me.EtqEstado.Location = New System.Drawing.Point(8, 490)
		Me.EtqEstado.Name = "EtqEstado"
		Me.EtqEstado.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtqEstado.Size = New System.Drawing.Size(95, 14)
		Me.EtqEstado.TabIndex = 48
		Me.EtqEstado.Text = "Estado del Juego :"
		'
		'FotoImagen
		'
		Me.FotoImagen.BackColor = System.Drawing.Color.Transparent
		Me.FotoImagen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.FotoImagen.Cursor = System.Windows.Forms.Cursors.Default
		Me.FotoImagen.Location = New System.Drawing.Point(40, 296)
		Me.FotoImagen.Name = "FotoImagen"
		Me.FotoImagen.Size = New System.Drawing.Size(508, 190)
		Me.FotoImagen.TabIndex = 60
		Me.FotoImagen.TabStop = false
		'
		'EtqFecha
		'
		Me.EtqFecha.AutoSize = true
		Me.EtqFecha.BackColor = System.Drawing.Color.Transparent
		Me.EtqFecha.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtqFecha.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.EtqFecha.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtqFecha.Location = New System.Drawing.Point(728, 13)
		Me.EtqFecha.Name = "EtqFecha"
		Me.EtqFecha.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtqFecha.Size = New System.Drawing.Size(0, 14)
		Me.EtqFecha.TabIndex = 17
		Me.EtqFecha.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'MenuBaraja0
		'
		Me.MenuBaraja0.Index = 0
		Me.MenuBaraja0.Shortcut = System.Windows.Forms.Shortcut.CtrlO
		Me.MenuBaraja0.Text = "&Con Comodín"
		'
		'MenuBaraja1
		'
		Me.MenuBaraja1.Checked = true
		Me.MenuBaraja1.Index = 1
		Me.MenuBaraja1.Shortcut = System.Windows.Forms.Shortcut.CtrlQ
		Me.MenuBaraja1.Text = "&Sin Comodín"
		'
		'MenuCartaSonidoSi
		'
		Me.MenuCartaSonidoSi.Index = 0
		Me.MenuCartaSonidoSi.Shortcut = System.Windows.Forms.Shortcut.CtrlD
		Me.MenuCartaSonidoSi.Text = "&Sí"
		'
		'MenuCartaSonidoNo
		'
		Me.MenuCartaSonidoNo.Checked = true
		Me.MenuCartaSonidoNo.Index = 1
		Me.MenuCartaSonidoNo.Shortcut = System.Windows.Forms.Shortcut.CtrlE
		Me.MenuCartaSonidoNo.Text = "&No"
		'
		'MenuCredito80
		'
		Me.MenuCredito80.Checked = true
		Me.MenuCredito80.Index = 0
		Me.MenuCredito80.Shortcut = System.Windows.Forms.Shortcut.CtrlA
		Me.MenuCredito80.Text = """&80 créditos"""
		'
		'MenuCredito120
		'
		Me.MenuCredito120.Index = 1
		Me.MenuCredito120.Shortcut = System.Windows.Forms.Shortcut.CtrlB
		Me.MenuCredito120.Text = """&120 créditos"""
		'
		'MenuCredito180
		'
		Me.MenuCredito180.Index = 2
		Me.MenuCredito180.Shortcut = System.Windows.Forms.Shortcut.CtrlC
		Me.MenuCredito180.Text = """18&0 créditos"""
		'
		'MenuMultimediaVozSi
		'
		Me.MenuMultimediaVozSi.Checked = true
		Me.MenuMultimediaVozSi.Index = 0
		Me.MenuMultimediaVozSi.Shortcut = System.Windows.Forms.Shortcut.CtrlF
		Me.MenuMultimediaVozSi.Text = "&Sí"
		'
		'MenuMultimediaVozNo
		'
		Me.MenuMultimediaVozNo.Index = 1
		Me.MenuMultimediaVozNo.Shortcut = System.Windows.Forms.Shortcut.CtrlG
		Me.MenuMultimediaVozNo.Text = "&No"
		'
		'MenuPrediccion1
		'
		Me.MenuPrediccion1.Checked = true
		Me.MenuPrediccion1.Index = 0
		Me.MenuPrediccion1.Shortcut = System.Windows.Forms.Shortcut.CtrlM
		Me.MenuPrediccion1.Text = "&Sí"
		'
		'MenuPrediccion2
		'
		Me.MenuPrediccion2.Index = 1
		Me.MenuPrediccion2.Shortcut = System.Windows.Forms.Shortcut.CtrlN
		Me.MenuPrediccion2.Text = "&No"
		'
		'MenuSinImagenFondo
		'
		Me.MenuSinImagenFondo.Index = 5
		Me.MenuSinImagenFondo.Shortcut = System.Windows.Forms.Shortcut.CtrlH
		Me.MenuSinImagenFondo.Text = "&Sin imagen fondo"
		'
		'MenuLinea1
		'
		Me.MenuLinea1.Index = 4
		Me.MenuLinea1.Text = "-"
		'
		'MainMenu1
		'
		Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuJuego, Me.MenuPantalla, Me.MenuPrograma})
		'
		'MenuJuego
		'
		Me.MenuJuego.Index = 0
		Me.MenuJuego.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuFin, Me.MenuCreditos, Me.MenuMultimedia, Me.MenuPredicciones, Me.MenuBarajas, Me.MenuPuntaje, Me.MenuSalir})
		Me.MenuJuego.Text = "&Juego"
		'
		'MenuFin
		'
		Me.MenuFin.Enabled = false
		Me.MenuFin.Index = 0
		Me.MenuFin.Shortcut = System.Windows.Forms.Shortcut.F8
		Me.MenuFin.Text = "&Finalizar juego"
		'
		'MenuCreditos
		'
		Me.MenuCreditos.Index = 1
		Me.MenuCreditos.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuCredito80, Me.MenuCredito120, Me.MenuCredito180})
		Me.MenuCreditos.Text = "&Crédito inicial"
		'
		'MenuMultimedia
		'
		Me.MenuMultimedia.Index = 2
		Me.MenuMultimedia.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuCarta, Me.MenuVoz})
		Me.MenuMultimedia.Text = "&Multimedia"
		'
		'MenuCarta
		'
		Me.MenuCarta.Index = 0
		Me.MenuCarta.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuCartaSonidoSi, Me.MenuCartaSonidoNo})
		Me.MenuCarta.Text = "Movimiento &Carta"
		'
		'MenuVoz
		'
		Me.MenuVoz.Index = 1
		Me.MenuVoz.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuMultimediaVozSi, Me.MenuMultimediaVozNo})
		Me.MenuVoz.Text = "&Voz"
		'
		'MenuPredicciones
		'
		Me.MenuPredicciones.Index = 3
		Me.MenuPredicciones.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuPrediccion1, Me.MenuPrediccion2})
		Me.MenuPredicciones.Text = """&Predicción"" de retención"
		'
		'MenuBarajas
		'
		Me.MenuBarajas.Index = 4
		Me.MenuBarajas.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuBaraja0, Me.MenuBaraja1})
		Me.MenuBarajas.Text = "Tipo &Baraja"
		'
		'MenuPuntaje
		'
		Me.MenuPuntaje.Index = 5
		Me.MenuPuntaje.Shortcut = System.Windows.Forms.Shortcut.F6
		Me.MenuPuntaje.Text = "M&ejores jugadores"
		'
		'MenuSalir
		'
		Me.MenuSalir.Index = 6
		Me.MenuSalir.Shortcut = System.Windows.Forms.Shortcut.CtrlS
		Me.MenuSalir.Text = "&Salir"
		'
		'MenuPantalla
		'
		Me.MenuPantalla.Index = 1
		Me.MenuPantalla.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuImagenFondo1, Me.MenuImagenFondo2, Me.MenuImagenFondo3, Me.MenuImagenArchivo, Me.MenuLinea1, Me.MenuSinImagenFondo})
		Me.MenuPantalla.Text = "P&antalla"
		'
		'MenuImagenFondo1
		'
		Me.MenuImagenFondo1.Index = 0
		Me.MenuImagenFondo1.Text = "Imagen de fondo esferas"
		'
		'MenuImagenFondo2
		'
		Me.MenuImagenFondo2.Index = 1
		Me.MenuImagenFondo2.Text = "Imagen de fondo cuadrados"
		'
		'MenuImagenFondo3
		'
		Me.MenuImagenFondo3.Index = 2
		Me.MenuImagenFondo3.Text = "Imagen de fondo verde"
		'
		'MenuImagenArchivo
		'
		Me.MenuImagenArchivo.Index = 3
		Me.MenuImagenArchivo.Text = "Imagen desde archivo"
		'
		'MenuPrograma
		'
		Me.MenuPrograma.Index = 2
		Me.MenuPrograma.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuAyuda, Me.MenuTelteRix, Me.MenuDonacion, Me.MenuLinea, Me.MenuAcerca})
		Me.MenuPrograma.Text = "&Programa"
		'
		'MenuAyuda
		'
		Me.MenuAyuda.Index = 0
		Me.MenuAyuda.Shortcut = System.Windows.Forms.Shortcut.F1
		Me.MenuAyuda.Text = "&Ayuda"
		'
		'MenuTelteRix
		'
		Me.MenuTelteRix.Index = 1
		Me.MenuTelteRix.Shortcut = System.Windows.Forms.Shortcut.F2
		Me.MenuTelteRix.Text = "&TelteRix Sitio web"
		'
		'MenuDonacion
		'
		Me.MenuDonacion.Index = 2
		Me.MenuDonacion.Text = "Donación de dinero.."
		'
		'MenuLinea
		'
		Me.MenuLinea.Index = 3
		Me.MenuLinea.Text = "-"
		'
		'MenuAcerca
		'
		Me.MenuAcerca.Index = 4
		Me.MenuAcerca.Shortcut = System.Windows.Forms.Shortcut.CtrlT
		Me.MenuAcerca.Text = "Acerca de Poker&Tec.."
		'
		'BtnDevolver
		'
		Me.BtnDevolver.BackColor = System.Drawing.SystemColors.Control
		Me.BtnDevolver.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnDevolver.Enabled = false
		Me.BtnDevolver.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.BtnDevolver.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnDevolver.Location = New System.Drawing.Point(677, 403)
		Me.BtnDevolver.Name = "BtnDevolver"
		Me.BtnDevolver.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnDevolver.Size = New System.Drawing.Size(84, 25)
		Me.BtnDevolver.TabIndex = 62
		Me.BtnDevolver.Text = "&Devolver Ap."
		Me.BtnDevolver.UseVisualStyleBackColor = false
		'
		'BtnCartas
		'
		Me.BtnCartas.BackColor = System.Drawing.SystemColors.Control
		Me.BtnCartas.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnCartas.Enabled = false
		Me.BtnCartas.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.BtnCartas.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnCartas.Location = New System.Drawing.Point(587, 435)
		Me.BtnCartas.Name = "BtnCartas"
		Me.BtnCartas.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnCartas.Size = New System.Drawing.Size(84, 25)
		Me.BtnCartas.TabIndex = 63
		Me.BtnCartas.Text = "&Cartas"
		Me.BtnCartas.UseVisualStyleBackColor = false
		'
		'BtnApostar
		'
		Me.BtnApostar.BackColor = System.Drawing.SystemColors.Control
		Me.BtnApostar.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnApostar.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.BtnApostar.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnApostar.Location = New System.Drawing.Point(587, 403)
		Me.BtnApostar.Name = "BtnApostar"
		Me.BtnApostar.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnApostar.Size = New System.Drawing.Size(84, 25)
		Me.BtnApostar.TabIndex = 61
		Me.BtnApostar.Text = "&Apostar"
		Me.BtnApostar.UseVisualStyleBackColor = false
		'
		'BtnServido
		'
		Me.BtnServido.BackColor = System.Drawing.SystemColors.Control
		Me.BtnServido.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnServido.Enabled = false
		Me.BtnServido.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.BtnServido.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnServido.Location = New System.Drawing.Point(677, 435)
		Me.BtnServido.Name = "BtnServido"
		Me.BtnServido.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnServido.Size = New System.Drawing.Size(84, 25)
		Me.BtnServido.TabIndex = 64
		Me.BtnServido.Text = "&Servido"
		Me.BtnServido.UseVisualStyleBackColor = false
		'
		'BtnJugador
		'
		Me.BtnJugador.BackColor = System.Drawing.SystemColors.Control
		Me.BtnJugador.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnJugador.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.BtnJugador.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnJugador.Location = New System.Drawing.Point(587, 467)
		Me.BtnJugador.Name = "BtnJugador"
		Me.BtnJugador.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnJugador.Size = New System.Drawing.Size(174, 25)
		Me.BtnJugador.TabIndex = 65
		Me.BtnJugador.Text = "&Nuevo jugador PT2010"
		Me.BtnJugador.UseVisualStyleBackColor = false
		'
		'ImagenJugadorPC
		'
		Me.ImagenJugadorPC.BackColor = System.Drawing.Color.Transparent
		Me.ImagenJugadorPC.Location = New System.Drawing.Point(583, 0)
		Me.ImagenJugadorPC.Name = "ImagenJugadorPC"
		Me.ImagenJugadorPC.Size = New System.Drawing.Size(186, 98)
		Me.ImagenJugadorPC.TabIndex = 122
		Me.ImagenJugadorPC.TabStop = false
		'
		'SaveFileDialog
		'
		Me.SaveFileDialog.Filter = "*.jpg,*.gif,*.bmp,*.tif,*.jpeg,*.png|*.*"
		Me.SaveFileDialog.Title = "Archivos de imagen.."
		'
		'TexURL
		'
		Me.TexURL.Location = New System.Drawing.Point(176, 490)
		Me.TexURL.Name = "TexURL"
		Me.TexURL.ReadOnly = true
		Me.TexURL.Size = New System.Drawing.Size(568, 20)
		Me.TexURL.TabIndex = 410
		Me.TexURL.Visible = false
		'
		'BtnTTVolver
		'
		Me.BtnTTVolver.BackColor = System.Drawing.SystemColors.Control
		Me.BtnTTVolver.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnTTVolver.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.BtnTTVolver.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnTTVolver.Location = New System.Drawing.Point(2, 487)
		Me.BtnTTVolver.Name = "BtnTTVolver"
		Me.BtnTTVolver.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnTTVolver.Size = New System.Drawing.Size(89, 25)
		Me.BtnTTVolver.TabIndex = 409
		Me.BtnTTVolver.Text = "V&olver al juego"
		Me.BtnTTVolver.UseVisualStyleBackColor = false
		Me.BtnTTVolver.Visible = false
		'
		'WebPropaganda
		'
		Me.WebPropaganda.Enabled = true
		Me.WebPropaganda.Location = New System.Drawing.Point(40, 0)
		Me.WebPropaganda.OcxState = CType(resources.GetObject("WebPropaganda.OcxState"),System.Windows.Forms.AxHost.State)
		Me.WebPropaganda.Size = New System.Drawing.Size(500, 64)
		Me.WebPropaganda.TabIndex = 411
		'
		'Temporizador
		'
		Me.Temporizador.Interval = 1000
		'
		'PokerTec
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.ClientSize = New System.Drawing.Size(777, 517)
		Me.Controls.Add(Me.WebPropaganda)
		Me.Controls.Add(Me.TexURL)
		Me.Controls.Add(Me.BtnTTVolver)
		Me.Controls.Add(Me.ImagenJugadorPC)
		Me.Controls.Add(Me.BtnDevolver)
		Me.Controls.Add(Me.BtnCartas)
		Me.Controls.Add(Me.BtnApostar)
		Me.Controls.Add(Me.BtnServido)
		Me.Controls.Add(Me.BtnJugador)
		Me.Controls.Add(Me.DisTapar)
		Me.Controls.Add(Me.DisJuego)
		Me.Controls.Add(Me.TexEstado)
		Me.Controls.Add(Me.DisMesa)
		Me.Controls.Add(Me.EtqEstado)
		Me.Controls.Add(Me.FotoImagen)
		Me.Controls.Add(Me.EtqFecha)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 42)
		Me.MaximizeBox = false
		Me.Menu = Me.MainMenu1
		Me.Name = "PokerTec"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "TelteRix PokerTec 2010"
		Me.DisJuego.ResumeLayout(false)
		Me.DisJuego.PerformLayout
		Me.DisMesa.ResumeLayout(false)
		CType(Me._Carta_0,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me._Carta_4,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me._Carta_3,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me._Carta_2,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me._Carta_1,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.Image2,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.FotoImagen,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.Carta,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.CheckRetener,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.ImagenJugadorPC,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.WebPropaganda,System.ComponentModel.ISupportInitialize).EndInit
		Me.ResumeLayout(false)
		Me.PerformLayout

End Sub
#End Region 
End Class
