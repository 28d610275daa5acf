' Event handlers of the main form run a hand of video poker against a credit balance. Load fills
' the card value and suit tables and restores settings from the Configuracion table. Apostar moves
' 2 credits into the bet, and the first press of Cartas deals five cards. A second press of Cartas
' replaces the cards not held, while Servido keeps them; either way SubFinJugada settles the hand.
' The enabled state of the buttons and of MenuFin records the phase of the game, and CartaConFondo
' tells Apostar whether the table still shows the last hand. An ad browser grows to fill the form
' once it leaves its home page, and a timer re-arms that after Volver.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Partial Friend Class PokerTec
	Inherits System.Windows.Forms.Form
    Private Sub PokerTec_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim TdrFila As DataRow
        Dim Id As Byte
        ' Seeds the Visual Basic random number generator from the system timer, once per run.
        Randomize()
        ' Ids 0 to 51 are the 52 cards, 13 of each suit, valued 2 to 14 (the ace); 52 and 53 are
        ' the two jokers, valued 15, the wild that SubCalculoJugadas knows.
        For Id = 0 To 53
            If Id < 52 Then
                ' Mod binds tighter than +, so Id 25 gives 2 + 12 = 14, an ace, and Id 0 gives 2.
                ValoresCartas(Id) = 2 + Id Mod 13
                ' Mid is 1-based, so the suit index 0 to 3 becomes position 1 to 4: Id 25 gives 25
                ' \ 13 + 1 = 2, which is "D". The jokers get no suit.
                ValoresPalo(Id) = Mid("CDTP", Id \ 13 + 1, 1)
            Else
                ValoresCartas(Id) = 15
            End If
        Next
        Try
            ' Configuracion is read as a single row. If the table is empty, Rows(0) throws, the
            ' Catch shows the message and the menus keep their designer state.
            SubAbrirTablaBD("SELECT * FROM Configuracion") : TdrFila = TTabla.Rows(0)
            MenuPrediccion1.Checked = TdrFila.Item("Prediccion") : MenuPrediccion2.Checked = Not MenuPrediccion1.Checked
            ' Fondo 1 to 3 is an image of the Pantalla menu and 4 none; their own handlers show it.
            Dim Fondos() As MenuItem = {MenuImagenFondo1, MenuImagenFondo2, MenuImagenFondo3, MenuSinImagenFondo}
            ' Fondo holds 1 to 4 and the array is 0-based: a stored 2 clicks MenuImagenFondo2. A
            ' value outside 1 to 4 throws and is caught. PerformClick runs the item's own handler,
            ' which saves the same value back.
            Fondos(TdrFila.Item("Fondo") - 1).PerformClick()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix PokerTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Uses the same starting credit as MenuFin_Click and the credit menu.
        TexCredito.Text = FnCreditoInicial()
        EtqFecha.Text = Today.ToShortDateString
        ' GlbPublicidad set to True lets the mouse-move handler enlarge the browser once it leaves
        ' this page.
        WebPropaganda.Navigate("http://www.telterix.example/propaganda3.htm") : GlbPublicidad = True
    End Sub
    Private Sub BtnApostar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnApostar.Click
        Dim Posicion As Byte
        'Apostar apuesta minima
        If CType(TexCredito.Text, Single) < 2 Then
            SubLlamarMensaje("No te queda crédito para apostar. Con F8 o menú ""Juego>Finalizar juego"" comienzas un juego nuevo.", "C")
            Exit Sub
        End If
        ' The first bet of a hand clears what the last hand left, or SubFinJugada would pay its red
        ' label again.
        If CartaConFondo = False Then
            For Posicion = 0 To 4
                CheckRetener(Posicion).Checked = False : CheckRetener(Posicion).ForeColor = Color.Lime
                ' Image.FromFile keeps its file open until the image is disposed, so the old card
                ' is released before being cleared.
                If Carta(Posicion).Image IsNot Nothing Then Carta(Posicion).Image.Dispose()
                Carta(Posicion).Image = Nothing
            Next
            For Each Etiqueta As Control In DisJuego.Controls
                If TypeOf Etiqueta Is Label Then Etiqueta.ForeColor = Color.White
            Next
            CartaConFondo = True
        End If
        ' Option Strict Off lets the Single result go straight into Text: a credit of 100 and a
        ' bet of 0 become 98 and 2.
        TexCredito.Text = CType(TexCredito.Text, Single) - 2
        TexApuesta.Text = CType(TexApuesta.Text, Single) + 2
        ' Called after every change of the bet, here and in BtnDevolver_Click and MenuFin_Click.
        SubCalculoGanancia()
        ' MenuFin.Enabled also marks a game in progress, which MenuCredito80_Click reads.
        BtnCartas.Enabled = True : BtnDevolver.Enabled = True : MenuFin.Enabled = True
    End Sub
    ''' <summary>
    ''' Cartas has two roles, told apart by BtnApostar.Enabled: True means no cards are dealt yet in
    ''' this hand, False means this press is the draw.
    ''' </summary>
    Private Sub BtnCartas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCartas.Click
        Dim Posicion As Byte
        ' After the draw the button stays off until the next Apostar enables it again.
        BtnCartas.Enabled = False
        If BtnApostar.Enabled = True Then
            GlbCantidadJugadas = GlbCantidadJugadas + 1
            'Genera Nuevas Cartas
            For Posicion = 0 To 4
                ' SubGenerarCartas leaves NumeroCartaRepartida pointing into Cartas, whose entry
                ' is a card Id from 0 to 53. That Id also names its image: Id 25 loads
                ' Cartas/25.jpg.
                SubGenerarCartas()
                Carta(Posicion).Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Cartas/" & Cartas(NumeroCartaRepartida) & ".jpg")
                ' ValorCarta and PaloCarta are 1-based, so screen position 0 fills slot 1.
                ValorCarta(Posicion + 1) = ValoresCartas(Cartas(NumeroCartaRepartida))
                PaloCarta(Posicion + 1) = ValoresPalo(Cartas(NumeroCartaRepartida))
            Next
            ' False makes the next Apostar clear this hand from the table.
            CartaConFondo = False
            ' The hand is analysed only when prediction is switched on.
            If MenuPrediccion1.Checked = True Then SubCalculoJugadas()
            ' Once the cards are out, the bet is fixed; only the draw or Servido remain.
            BtnApostar.Enabled = False : BtnDevolver.Enabled = False : BtnServido.Enabled = True : BtnCartas.Enabled = True
        Else
            'Genera Nuevas Cartas, sólo las que no están retenidas
            BtnServido.Enabled = False
            For Posicion = 0 To 4
                If CheckRetener(Posicion).Checked = False Then
                    SubGenerarCartas()
                    ' Every position already holds an image from the deal, so Dispose has an
                    ' object here. Held cards keep theirs.
                    Carta(Posicion).Image.Dispose()
                    Carta(Posicion).Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Cartas/" & Cartas(NumeroCartaRepartida) & ".jpg")
                    ValorCarta(Posicion + 1) = ValoresCartas(Cartas(NumeroCartaRepartida))
                    PaloCarta(Posicion + 1) = ValoresPalo(Cartas(NumeroCartaRepartida))
                End If
            Next
            ' Settles after the draw. BtnServido_Click reaches the same call without drawing.
            SubFinJugada()
        End If
    End Sub
    Private Sub BtnDevolver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDevolver.Click
        'Devolver apuesta minima
        If TexApuesta.Text >= 2 Then
            TexApuesta.Text = CType(TexApuesta.Text, Single) - 2
            TexCredito.Text = CType(TexCredito.Text, Single) + 2
        End If
        ' With nothing staked, dealing and returning are closed until the next Apostar.
        If CType(TexApuesta.Text, Single) <= 0 Then
            BtnCartas.Enabled = False
            BtnDevolver.Enabled = False
        End If
        SubCalculoGanancia()
    End Sub
    Private Sub BtnJugador_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnJugador.Click
        TexEstado.Text = "El juego se trasladó a la ventana central, presiona los Botones activos de la ventana"
        ' ShowDialog blocks until frmJugador closes, so the status text below is restored only
        ' afterwards.
        frmJugador.ShowDialog()
        TexEstado.Text = "Con F5 o menú ""Juego>Nuevo juego"" comienzas el juego"
    End Sub
    Private Sub BtnServido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnServido.Click
        SubFinJugada()
    End Sub
    Private Sub MenuBaraja0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                          Handles MenuBaraja0.Click, MenuBaraja1.Click
        MenuBaraja0.Checked = False
        MenuBaraja1.Checked = False
        ' MenuItem.ToString ends with the item's caption, and "&Sin Comodín" is 12 characters
        ' long. Without a joker the Repoker row of the pay table is disabled, since that hand
        ' needs the wild card.
        If sender.ToString.Substring(sender.ToString.Length - 12) = "&Sin Comodín" Then
            EtqRepoker.Enabled = False
            EtqNumeroRepoker.Enabled = False
            MenuBaraja1.Checked = True
        Else
            EtqRepoker.Enabled = True
            EtqNumeroRepoker.Enabled = True
            MenuBaraja0.Checked = True
        End If
    End Sub
    Private Sub MenuPrediccion1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                            Handles MenuPrediccion1.Click, MenuPrediccion2.Click
        Dim TdrFila As DataRow
        Try
            MenuPrediccion1.Checked = False : MenuPrediccion2.Checked = False
            SubAbrirTablaBD("SELECT * FROM Configuracion") : TdrFila = TTabla.Rows(0)
            ' "&Sí" is 3 characters; the other item unchecks prediction.
            If sender.ToString.Substring(sender.ToString.Length - 3) = "&Sí" Then
                MenuPrediccion1.Checked = True
            Else
                MenuPrediccion2.Checked = True
            End If
            ' The choice is written back to the single Configuracion row.
            TdrFila.Item("Prediccion") = MenuPrediccion1.Checked
            ' Update sends the change through the adapter, and AcceptChanges then marks the row
            ' unchanged.
            BDTabla.Update(TTabla) : TTabla.AcceptChanges()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix PokerTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub MenuSinImagenFondo_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
                                                                             Handles MenuSinImagenFondo.Click
        Me.Cursor = Cursors.WaitCursor
        MenuImagenFondo1.Checked = False : MenuImagenFondo2.Checked = False
        MenuImagenFondo3.Checked = False : MenuSinImagenFondo.Checked = True
        SubColocarFondo(Nothing)
        ' Stored as 4, matching the last entry of the array in PokerTec_Load.
        SubGuardarFondo(4)
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub MenuCredito80_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                    Handles MenuCredito80.Click, MenuCredito120.Click, MenuCredito180.Click
        MenuCredito80.Checked = False : MenuCredito120.Checked = False : MenuCredito180.Checked = False
        ' Works like radio buttons: all three are cleared, then the clicked one is checked.
        CType(sender, MenuItem).Checked = True
        ' While a game is under way the new credit waits for the next game.
        If MenuFin.Enabled = False Then TexCredito.Text = FnCreditoInicial()
    End Sub
    Private Sub MenuCartaSonidoSi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                        Handles MenuCartaSonidoSi.Click, MenuCartaSonidoNo.Click
        ' Each comparison is True only for the clicked item, so exactly one of the pair ends up
        ' checked.
        MenuCartaSonidoSi.Checked = sender Is MenuCartaSonidoSi
        MenuCartaSonidoNo.Checked = sender Is MenuCartaSonidoNo
    End Sub
    Private Sub MenuMultimediaVozSi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                          Handles MenuMultimediaVozSi.Click, MenuMultimediaVozNo.Click
        MenuMultimediaVozSi.Checked = sender Is MenuMultimediaVozSi
        MenuMultimediaVozNo.Checked = sender Is MenuMultimediaVozNo
    End Sub
    Private Sub MenuFin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuFin.Click
        ' Starts a fresh game: credit, bet, count of hands and score go back to their start
        ' values.
        TexCredito.Text = FnCreditoInicial()
        TexApuesta.Text = "0"
        GlbCantidadJugadas = 0
        TexPuntaje.Text = "0"
        ' The deal position returns to zero together with everything else.
        NumeroCartaRepartida = 0
        SubCalculoGanancia()
        ' Only Apostar stays open; MenuFin stays off until the next bet re-enables it.
        BtnApostar.Enabled = True : BtnCartas.Enabled = False : BtnDevolver.Enabled = False : BtnServido.Enabled = False
        MenuFin.Enabled = False
    End Sub
    Private Sub MenuPuntaje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuPuntaje.Click
        frmPuntaje.ShowDialog()
    End Sub
    Private Sub MenuSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSalir.Click
        Me.Close()
    End Sub
    Public Sub TexPuntaje_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TexPuntaje.TextChanged
        Dim TdrFila As DataRow
        ' With no active player, scores are not stored.
        If JugadorActivo = "" Then Exit Sub
        Try
            ' The active player's Puntaje keeps the best score; none stored counts as lower.
            SubAbrirTablaBD("SELECT * FROM Jugador WHERE Jugador = ?", JugadorActivo) : TdrFila = TTabla.Rows(0)
            ' With 40 stored, a score of 55 is saved and a score of 30 is ignored. This runs on
            ' every change of TexPuntaje.
            If IsDBNull(TdrFila.Item("Puntaje")) OrElse CSng(TexPuntaje.Text) > TdrFila.Item("Puntaje") Then
                TdrFila.Item("Puntaje") = CSng(TexPuntaje.Text)
                BDTabla.Update(TTabla) : TTabla.AcceptChanges()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix PokerTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub MenuAyuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAyuda.Click
        SubLlamarMensaje("Apostar pasa 2 créditos a la apuesta y Devolver Ap. los devuelve. Cartas reparte cinco cartas: " + _
                         "marca Retener en las que guardas y presiona Cartas otra vez para cambiar las demás, o Servido " + _
                         "para quedarte con ellas. La tabla de la derecha paga la apuesta por 1 (Par) hasta por 10 " + _
                         "(Repóker, sólo con comodín).", "I")
    End Sub
    Private Sub MenuAcerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAcerca.Click
        SubLlamarMensaje("TelteRix PokerTec 2010" + vbCrLf + "Póker de video para un jugador.", "I")
    End Sub
    Private Sub MenuDonacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuDonacion.Click
        WebPropaganda.Navigate("http://www.telterix.example/donacion.htm")
        SubWebPublicidad()
    End Sub
    Private Sub MenuImagenFondo1_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
                                       Handles MenuImagenFondo1.Click, MenuImagenFondo2.Click, MenuImagenFondo3.Click
        ' The three images stand first in the Pantalla menu, so the item's index gives the option.
        Dim Opcion As Byte = CType(sender, MenuItem).Index + 1
        Me.Cursor = Cursors.WaitCursor
        MenuImagenFondo1.Checked = False : MenuImagenFondo2.Checked = False
        MenuImagenFondo3.Checked = False : MenuSinImagenFondo.Checked = False
        CType(sender, MenuItem).Checked = True
        SubColocarFondo(System.Drawing.Image.FromFile(Application.StartupPath & "/Fondo" & Opcion & ".jpg"))
        SubGuardarFondo(Opcion)
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub MenuImagenArchivo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuImagenArchivo.Click
        ' A file of the user's is not saved: Configuracion keeps an option number only.
        If SaveFileDialog.ShowDialog() = DialogResult.OK Then SubColocarFondo(System.Drawing.Image.FromFile(SaveFileDialog.FileName))
    End Sub
    ''' <summary>
    ''' Fills the form with the browser, leaving 5 by 80 pixels (an 800 by 600 form gives 795 by
    ''' 520). It swaps the player controls for Volver and the URL box, which BtnTTVolver_Click swaps
    ''' back.
    ''' </summary>
    Private Sub SubWebPublicidad()
        WebPropaganda.Left = 0 : WebPropaganda.Top = 0
        WebPropaganda.Width = Me.Width - 5 : WebPropaganda.Height = Me.Height - 80
        BtnTTVolver.Visible = True : TexURL.Visible = True
        BtnJugador.Visible = False : TexEstado.Visible = False : EtqEstado.Visible = False
        FotoImagen.Visible = False
        TexURL.Text = WebPropaganda.LocationURL
    End Sub
    Private Sub PokerTec_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
                                           Handles Me.MouseMove, Image2.MouseMove, FotoImagen.MouseMove
        ' Runs on every mouse move over the form, Image2 or FotoImagen. It enlarges only after the
        ' ad has navigated away from its home page, and only while GlbPublicidad is True.
        If WebPropaganda.LocationURL <> "http://www.telterix.example/propaganda3.htm" And GlbPublicidad = True Then _
                                                                                                     SubWebPublicidad()

    End Sub
    Private Sub BtnTTVolver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTTVolver.Click
        Dim segundos As Integer = TimeOfDay.Second
        ' Cleared while the browser returns home, so mouse moves do not enlarge it again in the
        ' meantime.
        GlbPublicidad = False
        ' The first tick of Temporizador sets GlbPublicidad back to True.
        Temporizador.Enabled = True
        WebPropaganda.Navigate("http://www.telterix.example/propaganda3.htm")
        ' Restores the small ad strip, 500 by 64 pixels, at the top of the form.
        WebPropaganda.Left = 40 : WebPropaganda.Top = 0 : WebPropaganda.Width = 500
        WebPropaganda.Height = 64 : BtnTTVolver.Visible = False : TexURL.Visible = False
        BtnJugador.Visible = True : TexEstado.Visible = True : EtqEstado.Visible = True
        FotoImagen.Visible = True
        Do : Loop Until TimeOfDay.Second <> segundos
    End Sub
    Private Sub Temporizador_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Temporizador.Tick
        ' One-shot: the timer switches itself off after re-arming GlbPublicidad.
        GlbPublicidad = True : Temporizador.Enabled = False
    End Sub
End Class
