' Declares the menu items, buttons and embedded web browser that the PokerTec form exposes, as
' part of the partial form class. Every field is Public and WithEvents, so any handler elsewhere
' in the class that names one in a Handles clause is wired to whatever object that field currently
' holds. Option Strict Off allows late-bound calls and implicit narrowing conversions throughout
' this file.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.Data.OleDb

Partial Friend Class PokerTec
	Inherits System.Windows.Forms.Form

	'====[ VARIABLES AUXILIARES ]==============================================================
	Public WithEvents CheckRetener As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
	'==========================================================================================

	Public WithEvents MenuFin As System.Windows.Forms.MenuItem
	''' <summary>
	''' WithEvents fields are wrapped as properties, so assigning a new control to one detaches
	''' Handles-bound handlers from the old object and attaches them to the new one; assigning
	''' Nothing leaves them unbound.
	''' </summary>
	Public WithEvents MenuCredito80 As System.Windows.Forms.MenuItem
	Public WithEvents MenuCredito120 As System.Windows.Forms.MenuItem
	Public WithEvents MenuCredito180 As System.Windows.Forms.MenuItem
	Public WithEvents MenuCreditos As System.Windows.Forms.MenuItem
	Public WithEvents MenuCartaSonidoSi As System.Windows.Forms.MenuItem
	Public WithEvents MenuCartaSonidoNo As System.Windows.Forms.MenuItem
	Public WithEvents MenuCarta As System.Windows.Forms.MenuItem
	Public WithEvents MenuMultimediaVozSi As System.Windows.Forms.MenuItem
	Public WithEvents MenuMultimediaVozNo As System.Windows.Forms.MenuItem
	Public WithEvents MenuVoz As System.Windows.Forms.MenuItem
	Public WithEvents MenuMultimedia As System.Windows.Forms.MenuItem
	Public WithEvents MenuPrediccion1 As System.Windows.Forms.MenuItem
	Public WithEvents MenuPrediccion2 As System.Windows.Forms.MenuItem
	Public WithEvents MenuPredicciones As System.Windows.Forms.MenuItem
	Public WithEvents MenuBaraja0 As System.Windows.Forms.MenuItem
	Public WithEvents MenuBaraja1 As System.Windows.Forms.MenuItem
	Public WithEvents MenuBarajas As System.Windows.Forms.MenuItem
	Public WithEvents MenuPuntaje As System.Windows.Forms.MenuItem
	Public WithEvents MenuSalir As System.Windows.Forms.MenuItem
	Public WithEvents MenuJuego As System.Windows.Forms.MenuItem
	Public WithEvents MenuSinImagenFondo As System.Windows.Forms.MenuItem
	Public WithEvents MenuLinea1 As System.Windows.Forms.MenuItem
	Public WithEvents MenuPantalla As System.Windows.Forms.MenuItem
	Public WithEvents MenuAyuda As System.Windows.Forms.MenuItem
	Public WithEvents MenuTelteRix As System.Windows.Forms.MenuItem
	Public WithEvents MenuLinea As System.Windows.Forms.MenuItem
	Public WithEvents MenuAcerca As System.Windows.Forms.MenuItem
	Public WithEvents MenuPrograma As System.Windows.Forms.MenuItem
	''' <summary>
	''' Because these buttons are Public, code outside the form can enable, hide or click them, not
	''' only the form's own handlers.
	''' </summary>
	Public WithEvents BtnDevolver As System.Windows.Forms.Button
	Public WithEvents BtnCartas As System.Windows.Forms.Button
	Public WithEvents BtnApostar As System.Windows.Forms.Button
	Public WithEvents BtnServido As System.Windows.Forms.Button
	Public WithEvents BtnJugador As System.Windows.Forms.Button
	Public WithEvents BtnTTVolver As System.Windows.Forms.Button
	''' <summary>
	''' AxWebBrowser wraps the COM web browser control for Windows Forms, so creating it requires
	''' that control to be registered on the machine.
	''' </summary>
	Public WithEvents WebPropaganda As AxSHDocVw.AxWebBrowser
End Class
