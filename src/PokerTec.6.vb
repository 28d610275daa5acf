Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Partial Friend Class PokerTec
	Inherits System.Windows.Forms.Form
    Private Sub BtnCartas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCartas.Click
        Dim postatria As Byte
        BtnCartas.Enabled = False
        ' An enabled BtnApostar means this is the first deal of the hand. Otherwise this press is
        ' the single redraw.
        If BtnApostar.Enabled = True Then
            GlbCantidadJugadas = GlbCantidadJugadas + 1
            'Genera Nuevas Cartas
            For postatria = 0 To 4
                SubGenerarCartas()
                Carta(postatria).Image = System.Drawing.Image.FromFile(Application.StartupPath & "\Cartas\" & Cartas(NumeroCartaRepartida) & ".jpg")
                ' ValorCarta and PaloCarta use slots 1 to 5, while Carta and CheckRetener start at
                ' 0. For example, picture 0 fills slot 1.
                ValorCarta(postatria + 1) = ValoresCartas(Cartas(NumeroCartaRepartida))
                PaloCarta(postatria + 1) = ValoresPalo(Cartas(NumeroCartaRepartida))
            Next
            CartaConFondo = False
            If MenuPrediccion1.Checked = True Then SubCalculoJugadas()
            ' BtnCartas is re-enabled only on this branch. Because BtnApostar is now disabled, the
            ' next press takes the redraw branch.
            BtnApostar.Enabled = False : BtnDevolver.Enabled = False : BtnServido.Enabled = True : BtnCartas.Enabled = True
        Else
            'Genera Nuevas Cartas, sólo las que no están retenidas
            BtnServido.Enabled = False
            For postatria = 0 To 4
                ' Held cards keep their image, value and suit from the first deal.
                If CheckRetener(postatria).Checked = False Then
                    SubGenerarCartas()
                    Carta(postatria).Image = System.Drawing.Image.FromFile(Application.StartupPath & "\Cartas\" & Cartas(NumeroCartaRepartida) & ".jpg")
                    ValorCarta(postatria + 1) = ValoresCartas(Cartas(NumeroCartaRepartida))
                    PaloCarta(postatria + 1) = ValoresPalo(Cartas(NumeroCartaRepartida))
                End If
            Next
            SubFinJugada()
        End If
    End Sub
    Private Sub BtnDevolver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDevolver.Click
        'Devolver apuesta minima
        If TexApuesta.Text >= 2 Then
            ' Two units move from the bet back to the credit. For example, bet 6 and credit 10
            ' become bet 4 and credit 12.
            TexApuesta.Text = CType(TexApuesta.Text, Single) - 2
            TexCredito.Text = CType(TexCredito.Text, Single) + 2
        End If
        ' With no bet left, dealing and returning are both disabled.
        If CType(TexApuesta.Text, Single) <= 0 Then
            BtnCartas.Enabled = False
            BtnDevolver.Enabled = False
        End If
        SubCalculoGanancia()
    End Sub
    Private Sub BtnJugador_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnJugador.Click
        TexEstado.Text = "El juego se trasladó a la ventana central, presiona los Botones activos de la ventana"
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
        ' The option is identified by the last 12 characters of sender.ToString, which end with
        ' the menu text. If the caption "&Sin Comodín" changes, the match fails and every click
        ' selects MenuBaraja0 instead.
        If sender.ToString.Substring(sender.ToString.Length - 12) = "&Sin Comodín" Then
            EtqRepoker.Enabled = True
            EtqNumeroRepoker.Enabled = True
            MenuBaraja1.Checked = True
        Else
            EtqRepoker.Enabled = False
            EtqNumeroRepoker.Enabled = False
            MenuBaraja0.Checked = True
        End If
    End Sub
    Private Sub MenuPrediccion1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                            Handles MenuPrediccion1.Click, MenuPrediccion2.Click
        Dim TdrFila As DataRow
        Try
            MenuPrediccion1.Checked = False : MenuPrediccion2.Checked = False
            ' The settings live in the first row of Configuracion. An empty table throws, and the
            ' error is shown by the Catch.
            SubAbrirTablaBD("SELECT * FROM Configuracion") : TdrFila = TTabla.Rows(0)
            ' This matches the last 3 characters against the caption "&Sí". Any other caption
            ' falls through to MenuPrediccion2.
            If sender.ToString.Substring(sender.ToString.Length - 3) = "&Sí" Then
                MenuPrediccion1.Checked = True
            Else
                MenuPrediccion2.Checked = True
            End If
            ' Only the Sí state is stored, as a Boolean.
            TdrFila.Item("Prediccion") = MenuPrediccion1.Checked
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
        Me.BackgroundImage = Nothing
        frmJugador.BackgroundImage = Nothing
        frmMensaje.BackgroundImage = Nothing
        frmPregunta.BackgroundImage = Nothing
        frmPuntaje.BackgroundImage = Nothing
        ' Option 4 is the value saved here when no background image is chosen.
        SubGuardarFondo(4)
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub SubWebPublicidad()
        WebPropaganda.Left = 0 : WebPropaganda.Top = 0
        ' This leaves a 5-pixel margin at the side and 80 pixels at the bottom of the form.
        WebPropaganda.Width = Me.Width - 5 : WebPropaganda.Height = Me.Height - 80
        BtnTTVolver.Visible = True : TexURL.Visible = True
        BtnJugador.Visible = False : TexEstado.Visible = False : EtqEstado.Visible = False
        FotoImagen.Visible = False
        TexURL.Text = WebPropaganda.LocationURL
    End Sub
    Private Sub PokerTec_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
                                           Handles Me.MouseMove, Image2.MouseMove, FotoImagen.MouseMove
        ' The banner grows to cover the form on any mouse move once it shows a page other than the
        ' default banner page. This only happens while GlbPublicidad is True.
        If WebPropaganda.LocationURL <> "http://www.telterix.example/propaganda3.htm" And GlbPublicidad = True Then _
                                                                                                     SubWebPublicidad()

    End Sub
    Private Sub BtnTTVolver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTTVolver.Click
        Dim segundos As Integer
        ' Clearing GlbPublicidad stops the mouse-move handler from enlarging the banner again
        ' until Temporizador ticks and sets it back.
        GlbPublicidad = False
        Temporizador.Enabled = True
        WebPropaganda.Navigate("http://www.telterix.example/propaganda3.htm")
        WebPropaganda.Left = 40 : WebPropaganda.Top = 0 : WebPropaganda.Width = 500
        WebPropaganda.Height = 64 : BtnTTVolver.Visible = False : TexURL.Visible = False
        BtnJugador.Visible = True : TexEstado.Visible = True : EtqEstado.Visible = True
        FotoImagen.Visible = True
        Do : Loop Until (TimeOfDay.Second - segundos) >= 1
    End Sub
    Private Sub Temporizador_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Temporizador.Tick
        GlbPublicidad = True : Temporizador.Enabled = False
    End Sub
End Class
