' Keeps the game state for this Windows form in class-level fields and declares the controls, menu
' items, help provider, save dialog and timer that the form exposes. Every method of the partial
' class reads and writes the same arrays and flags. The constructor calls InitializeComponent
' right after the base Form constructor, before anything else can run. Dispose frees the shared
' component container and then hands off to Form's own cleanup.
Partial Friend Class PokerTec
	Inherits System.Windows.Forms.Form
	Public MainMenu1 As MainMenu

    ''' <summary>
    ''' Begins at the Integer default of zero because it has no initializer.
    ''' </summary>
    Dim NumeroCartaRepartida As Integer

    ''' <summary>
    ''' A Visual Basic array bound is an inclusive upper index, so this holds 54 entries, 0 through
    ''' 53. ValoresCartas and ValoresPalo use the same bound, so an index that is valid for one is
    ''' valid for all three.
    ''' </summary>
    Dim Cartas(53) As Byte

    ''' <summary>
    ''' Bounds 5 and 2 give a 6 by 3 grid of 18 Short values, with rows 0 to 5 and columns 0 to 2.
    ''' </summary>
    Dim CartasOrdenadas(5, 2) As Short

    ''' <summary>
    ''' Holds six entries, 0 through 5, the same count as PaloCarta and as the rows of
    ''' CartasOrdenadas.
    ''' </summary>
    Dim ValorCarta(5) As Byte

    ''' <summary>
    ''' String elements start as Nothing, not as empty strings, until they are assigned.
    ''' </summary>
    Dim PaloCarta(5) As String

    Dim ValoresCartas(53) As Byte

    Dim ValoresPalo(53) As String

    ''' <summary>
    ''' With no initializer it starts False, the same value Salir and SeRegistro are given
    ''' explicitly.
    ''' </summary>
    Dim CartaConFondo As Boolean

    Dim Salir As Boolean = False

    Dim SeRegistro As Boolean = False

#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Components are released only on an explicit dispose. When Disposing is False the call
		' comes from finalization, where other managed objects may already be gone.
		If Disposing Then
			' The check avoids a null reference in case the container was never assigned.
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' Runs whatever the value of Disposing, so Form's own cleanup always happens.
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events through Handles clauses.
    ''' </summary>
    Public WithEvents DisTapar As System.Windows.Forms.Panel
    Public WithEvents TexCredito As System.Windows.Forms.TextBox
    Public WithEvents TexApuesta As System.Windows.Forms.TextBox
    Public WithEvents TexPuntaje As System.Windows.Forms.TextBox
    Public WithEvents EtqCredito As System.Windows.Forms.Label
    Public WithEvents EtqApuesta As System.Windows.Forms.Label
    Public WithEvents EtqNumeroPareja As System.Windows.Forms.Label
    Public WithEvents EtqNumeroDoblePareja As System.Windows.Forms.Label
    Public WithEvents EtqNumeroFigura As System.Windows.Forms.Label
    Public WithEvents EtqNumeroTrio As System.Windows.Forms.Label
    Public WithEvents EtqNumeroEscalera As System.Windows.Forms.Label
    Public WithEvents EtqNumeroColor As System.Windows.Forms.Label
    Public WithEvents EtqNumeroFull As System.Windows.Forms.Label
    Public WithEvents EtqNumeroPoker As System.Windows.Forms.Label
    Public WithEvents EtqNumeroEscaleraColor As System.Windows.Forms.Label
    Public WithEvents EtqNumeroRepoker As System.Windows.Forms.Label
    Public WithEvents EtqPareja As System.Windows.Forms.Label
    Public WithEvents EtqDoblePareja As System.Windows.Forms.Label
    Public WithEvents EtqFigura As System.Windows.Forms.Label
    Public WithEvents EtqTrio As System.Windows.Forms.Label
    Public WithEvents EtqEscalera As System.Windows.Forms.Label
    Public WithEvents EtqColor As System.Windows.Forms.Label
    Public WithEvents EtqFull As System.Windows.Forms.Label
    Public WithEvents EtqPoker As System.Windows.Forms.Label
    Public WithEvents EtqEscaleraColor As System.Windows.Forms.Label
    Public WithEvents EtqRepoker As System.Windows.Forms.Label
    Public WithEvents EtqPuntaje As System.Windows.Forms.Label
    Public WithEvents DisJuego As System.Windows.Forms.GroupBox
    Public WithEvents TexEstado As System.Windows.Forms.TextBox
    Public WithEvents _CheckRetener_2 As System.Windows.Forms.CheckBox
    Public WithEvents _CheckRetener_0 As System.Windows.Forms.CheckBox
    Public WithEvents _CheckRetener_1 As System.Windows.Forms.CheckBox
    Public WithEvents _CheckRetener_3 As System.Windows.Forms.CheckBox
    Public WithEvents _CheckRetener_4 As System.Windows.Forms.CheckBox
    Public WithEvents _Carta_0 As System.Windows.Forms.PictureBox
    Public WithEvents _Carta_4 As System.Windows.Forms.PictureBox
    Public WithEvents _Carta_3 As System.Windows.Forms.PictureBox
    Public WithEvents _Carta_2 As System.Windows.Forms.PictureBox
    Public WithEvents _Carta_1 As System.Windows.Forms.PictureBox
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents DisMesa As System.Windows.Forms.Panel
    Public WithEvents EtqEstado As System.Windows.Forms.Label
    Public WithEvents FotoImagen As System.Windows.Forms.PictureBox
    Public WithEvents EtqFecha As System.Windows.Forms.Label
    ''' <summary>
    ''' This compatibility control array lets code reach picture boxes by an integer index and share
    ''' one handler across them.
    ''' </summary>
    Public WithEvents Carta As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
    Friend WithEvents MenuImagenArchivo As System.Windows.Forms.MenuItem
    Friend WithEvents MenuImagenFondo1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuImagenFondo2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuImagenFondo3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuDonacion As System.Windows.Forms.MenuItem
    Friend WithEvents Ayuda As System.Windows.Forms.HelpProvider
    Friend WithEvents ImagenJugadorPC As System.Windows.Forms.PictureBox
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TexURL As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can touch the form's
    ''' controls directly.
    ''' </summary>
    Friend WithEvents Temporizador As System.Windows.Forms.Timer
#End Region

End Class
