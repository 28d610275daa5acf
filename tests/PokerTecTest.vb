Imports System.Reflection

''' <summary>
''' Drives the PokerTec window only through its controls, menus and private fields, reached by
''' reflection through Campo. Each test runs inside its own EnElPrograma call. The credit starts at
''' 80 and one bet click moves 2 from the credit to the bet, so a single-bet hand ends at 78 plus
''' any prize.
''' </summary>
Public Class PokerTecTest

    <Fact>
    Sub ElProgramaArrancaConElCreditoInicial()
        EnElPrograma(Sub(Ventana)
                         Assert.Equal("80", Ventana.TexCredito.Text)
                         Assert.Equal("http://www.telterix.example/propaganda3.htm", Ventana.WebPropaganda.LocationURL)
                     End Sub)
    End Sub

    <Fact>
    Sub ApostarPasaDosDelCreditoALaApuestaYLaTablaLaSigue()
        EnElPrograma(Sub(Ventana)
                         Ventana.BtnApostar.PerformClick()
                         Ventana.BtnApostar.PerformClick()
                         ' Two clicks at 2 each: 80 - 4 = 76 credit and a bet of 4. The table
                         ' shows prizes as multiple times bet, so Repoker 10 × 4 = 40 and Pareja 1
                         ' × 4 = 4.
                         Assert.Equal("76", Ventana.TexCredito.Text)
                         Assert.Equal("4", Ventana.TexApuesta.Text)
                         Assert.Equal("40", Ventana.EtqNumeroRepoker.Text)
                         Assert.Equal("4", Ventana.EtqNumeroPareja.Text)
                         Assert.True(Ventana.BtnCartas.Enabled And Ventana.BtnDevolver.Enabled And Ventana.MenuFin.Enabled)
                     End Sub)
    End Sub

    <Fact>
    Sub ApostarSinCreditoAdvierteYNoMueveNada()
        EnElPrograma(Sub(Ventana)
                         ' A credit of 1 is below the 2 one bet needs, so the click must warn and
                         ' change nothing.
                         Ventana.TexCredito.Text = "1"
                         ' The reader is taken before the click, and the message is read only
                         ' after the click has shown it.
                         Dim Mensaje = LeerMensaje()
                         Ventana.BtnApostar.PerformClick()
                         Assert.StartsWith("Atención: No te queda crédito", Mensaje())
                         Assert.Equal("1", Ventana.TexCredito.Text)
                         Assert.Equal("0", Ventana.TexApuesta.Text)
                         Assert.False(Ventana.BtnCartas.Enabled)
                     End Sub)
    End Sub

    <Fact>
    Sub DevolverDevuelveLaApuesta()
        EnElPrograma(Sub(Ventana)
                         Ventana.BtnApostar.PerformClick()
                         Ventana.BtnDevolver.PerformClick()
                         ' Devolver moves the whole bet back, so the credit returns to 80 and
                         ' dealing is disabled again.
                         Assert.Equal("80", Ventana.TexCredito.Text)
                         Assert.Equal("0", Ventana.TexApuesta.Text)
                         Assert.False(Ventana.BtnCartas.Enabled)
                     End Sub)
    End Sub

    <Fact>
    Sub CartasRepartenCincoCartasYRetienenLaMejorJugada()
        EnElPrograma(Sub(Ventana)
                         ' A deck of nines of one suit deals four of a kind by slot: slots 0 to 3 are held.
                         Campo("ValoresCartas").SetValue(Ventana, Enumerable.Repeat(CByte(9), 54).ToArray())
                         ' Both arrays hold 54 entries, so every card the deck can hold becomes a
                         ' nine of the same suit.
                         Campo("ValoresPalo").SetValue(Ventana, Enumerable.Repeat("C", 54).ToArray())
                         Ventana.BtnApostar.PerformClick()
                         Ventana.BtnCartas.PerformClick()
                         Dim Cartas As Byte() = Campo("Cartas").GetValue(Ventana)
                         ' Slots 1 to 5 of Cartas hold the dealt card numbers, and slot 0 is not
                         ' used. The numbers must still differ even though every value is the
                         ' same.
                         Assert.Equal(5, Cartas.Skip(1).Take(5).Distinct().Count())
                         For i As Short = 0 To 4
                             Assert.NotNull(Ventana.Carta(i).Image)
                             ' The check boxes count from 0 while the card slots count from 1, so
                             ' boxes 0 to 3 belong to cards 1 to 4.
                             Assert.Equal(i < 4, Ventana.CheckRetener(i).Checked)
                         Next
                         Assert.True(Ventana.BtnServido.Enabled And Ventana.BtnCartas.Enabled)
                     End Sub)
    End Sub

    <Fact>
    Sub CadaCartaSaleTanAMenudoComoLasDemas()
        EnElPrograma(Sub(Ventana)
                         Dim Veces(53) As Integer
                         Dim Cartas As Byte() = Campo("Cartas").GetValue(Ventana)
                         ' Resetting NumeroCartaRepartida to 0 before each call makes
                         ' SubGenerarCartas deal from the start again. Only the first slot is
                         ' counted, so 52000 deals give about 52000 / 52 draws for each card.
                         For Vez = 1 To 52000
                             Campo("NumeroCartaRepartida").SetValue(Ventana, 0)
                             Ventana.SubGenerarCartas()
                             Veces(Cartas(1)) += 1
                         Next
                         ' Without the joker the 52 cards come up about 1000 times each.
                         Assert.All(Veces.Take(52), Sub(n) Assert.InRange(n, 800, 1200))
                     End Sub)
    End Sub

    <Fact>
    Sub UnaManoEnteraMueveElCreditoSegunLaTabla()
        EnElPrograma(Sub(Ventana)
                         Ventana.BtnApostar.PerformClick()
                         Ventana.BtnCartas.PerformClick()
                         Ventana.BtnCartas.PerformClick()
                         ' Only the labels of the winning hand are red, so this sums the paid
                         ' prize, or 0 when no hand was made.
                         Dim Premio As Single = (From Etiqueta In Ventana.DisJuego.Controls.OfType(Of Label)()
                                                 Where Etiqueta.Name.StartsWith("EtqNumero") And Etiqueta.ForeColor = Color.Red
                                                 Select CSng(Etiqueta.Text)).Sum()
                         ' One bet of 2 leaves 78, so the final credit is 78 plus the prize. The
                         ' score must then equal the credit.
                         Assert.Equal(78 + Premio, CSng(Ventana.TexCredito.Text))
                         Assert.Equal(CSng(Ventana.TexCredito.Text), CSng(Ventana.TexPuntaje.Text))
                         Assert.NotNull(Ventana.ImagenJugadorPC.Image)
                         Assert.True(Ventana.BtnApostar.Enabled)
                         Assert.False(Ventana.BtnCartas.Enabled Or Ventana.BtnServido.Enabled)
                     End Sub)
    End Sub

    ' Deals, puts the given hand in the five slots and stands with Servido.
    Private Sub Jugar(ByVal Ventana As PokerTec, ByVal Valores As String, ByVal Palos As String)
        Ventana.BtnApostar.PerformClick()
        Ventana.BtnCartas.PerformClick()
        ' The leading "0" fills slot 0, so the five given values land in slots 1 to 5. For
        ' example, "4 4 9 7 2" becomes {0, 4, 4, 9, 7, 2}.
        Campo("ValorCarta").SetValue(Ventana, (From v In ("0 " & Valores).Split(" "c) Select CByte(v)).ToArray())
        ' The leading space does the same for suits, and each character becomes a one-letter suit
        ' string.
        Campo("PaloCarta").SetValue(Ventana, (" " & Palos).Select(Function(p) CStr(p)).ToArray())
        Ventana.BtnServido.PerformClick()
    End Sub

    ''' <summary>
    ''' Each row gives the five values and suits, whether the joker deck is on, the hand's name and
    ''' its multiple. The joker rows check that hands needing the joker are still judged when it is
    ''' on.
    ''' </summary>
    <Theory>
    <InlineData("9 9 9 9 15", "CDTPC", True, "Repoker", 10)>
    <InlineData("5 6 7 8 15", "CCCCD", True, "EscaleraColor", 9)>
    <InlineData("9 9 9 4 15", "CDTPC", True, "Poker", 8)>
    <InlineData("4 4 7 9 15", "CDTPC", True, "Trio", 4)>
    <InlineData("2 5 7 9 15", "CDTPC", True, "Pareja", 1)>
    <InlineData("5 6 7 8 9", "CCCCC", False, "EscaleraColor", 9)>
    <InlineData("9 9 9 9 4", "CDTPC", False, "Poker", 8)>
    <InlineData("4 4 9 9 9", "CDTPC", False, "Full", 7)>
    <InlineData("2 5 7 9 12", "CCCCC", False, "Color", 6)>
    <InlineData("5 6 7 8 9", "CDTPC", False, "Escalera", 5)>
    <InlineData("3 3 3 8 12", "CDTPC", False, "Trio", 4)>
    <InlineData("11 12 13 14 11", "CDTPC", False, "Figura", 3)>
    <InlineData("4 4 9 9 2", "CDTPC", False, "DoblePareja", 2)>
    <InlineData("4 4 9 7 2", "CDTPC", False, "Pareja", 1)>
    <InlineData("2 5 7 9 12", "CDTPC", False, "", 0)>
    Sub LaJugadaSeJuzgaYSePagaSegunLaTabla(ByVal Valores As String, ByVal Palos As String, ByVal Comodin As Boolean,
                                           ByVal Jugada As String, ByVal Multiplo As Integer)
        EnElPrograma(Sub(Ventana)
                         ' The joker deck must be chosen before betting, because Jugar bets
                         ' straight away.
                         If Comodin Then Ventana.MenuBaraja0.PerformClick()
                         Jugar(Ventana, Valores, Palos)
                         Dim Rojas = From Etiqueta In Ventana.DisJuego.Controls.OfType(Of Label)()
                                     Where Etiqueta.ForeColor = Color.Red Select Etiqueta.Name
                         ' An empty name means no winning hand, so no label may be red.
                         If Jugada = "" Then
                             Assert.Empty(Rojas)
                         Else
                             ' Ordering by name length puts "Etq" & Jugada before "EtqNumero" &
                             ' Jugada. Exactly these two labels must be red.
                             Assert.Equal({"Etq" & Jugada, "EtqNumero" & Jugada}, Rojas.OrderBy(Function(n) n.Length))
                         End If
                         ' A bet of 2 pays 2 × the multiple on top of the 78 left. Full, with
                         ' multiple 7, gives 78 + 14 = 92, and no hand leaves 78.
                         Assert.Equal(CStr(78 + 2 * Multiplo), Ventana.TexCredito.Text)
                     End Sub)
    End Sub

    <Fact>
    Sub LaSiguienteApuestaBorraLaJugadaAnterior()
        EnElPrograma(Sub(Ventana)
                         ' The pair pays back the 2 it cost, so the credit is 80 again before the
                         ' next bet.
                         Jugar(Ventana, "4 4 9 7 2", "CDTPC")
                         ' The new bet must reset the label colours and hold-box colours and clear
                         ' the card images.
                         Ventana.BtnApostar.PerformClick()
                         Assert.Equal(Color.White, Ventana.EtqPareja.ForeColor)
                         Assert.Equal(Color.Lime, Ventana.CheckRetener(0).ForeColor)
                         Assert.Null(Ventana.Carta(0).Image)
                         Ventana.BtnCartas.PerformClick()
                         ' This is the same slot-0 filler layout Jugar builds: a mixed-suit hand
                         ' with no pair, which pays nothing.
                         Campo("ValorCarta").SetValue(Ventana, New Byte() {0, 2, 5, 7, 9, 12})
                         Campo("PaloCarta").SetValue(Ventana, New String() {"", "C", "D", "T", "P", "C"})
                         Ventana.BtnServido.PerformClick()
                         ' 80 - 2 = 78 means the earlier pair was not paid a second time.
                         Assert.Equal("78", Ventana.TexCredito.Text)
                     End Sub)
    End Sub

    <Fact>
    Sub ElComodinHabilitaElRepoker()
        EnElPrograma(Sub(Ventana)
                         Assert.False(Ventana.EtqRepoker.Enabled)
                         Ventana.MenuBaraja0.PerformClick()
                         ' The Repoker row is enabled only while the joker deck is chosen.
                         Assert.True(Ventana.EtqRepoker.Enabled And Ventana.MenuBaraja0.Checked)
                         ' Choosing the other deck unchecks the joker deck and disables Repoker
                         ' again.
                         Ventana.MenuBaraja1.PerformClick()
                         Assert.False(Ventana.EtqRepoker.Enabled Or Ventana.MenuBaraja0.Checked)
                     End Sub)
    End Sub

    <Fact>
    Sub FinalizarJuegoReiniciaElJuego()
        EnElPrograma(Sub(Ventana)
                         Ventana.BtnApostar.PerformClick()
                         Ventana.BtnCartas.PerformClick()
                         Ventana.BtnServido.PerformClick()
                         ' After a full hand, ending the game restores the starting credit and
                         ' clears the bet, score and hand count.
                         Ventana.MenuFin.PerformClick()
                         Assert.Equal("80", Ventana.TexCredito.Text)
                         Assert.Equal("0", Ventana.TexApuesta.Text)
                         Assert.Equal("0", Ventana.TexPuntaje.Text)
                         Assert.Equal(0, GlbCantidadJugadas)
                         Assert.True(Ventana.BtnApostar.Enabled)
                         Assert.False(Ventana.MenuFin.Enabled Or Ventana.BtnCartas.Enabled Or Ventana.BtnDevolver.Enabled)
                     End Sub)
    End Sub

    <Fact>
    Sub ElCreditoInicialRigeEnseguidaOAlFinalizarElJuego()
        EnElPrograma(Sub(Ventana)
                         ' With no bet placed, a new starting credit applies at once.
                         Ventana.MenuCredito120.PerformClick()
                         Assert.Equal("120", Ventana.TexCredito.Text)
                         Ventana.BtnApostar.PerformClick()
                         ' Once a bet is placed, the new starting credit only changes the checked
                         ' menu item. The credit stays at 120 - 2 = 118 until the game is ended.
                         Ventana.MenuCredito180.PerformClick()
                         Assert.Equal("118", Ventana.TexCredito.Text)
                         Assert.False(Ventana.MenuCredito120.Checked)
                         Ventana.MenuFin.PerformClick()
                         Assert.Equal("180", Ventana.TexCredito.Text)
                     End Sub)
    End Sub

    <Fact>
    Sub MultimediaMarcaLaOpcionElegida()
        EnElPrograma(Sub(Ventana)
                         Ventana.MenuCartaSonidoSi.PerformClick()
                         Ventana.MenuMultimediaVozNo.PerformClick()
                         Assert.True(Ventana.MenuCartaSonidoSi.Checked And Ventana.MenuMultimediaVozNo.Checked)
                         Assert.False(Ventana.MenuCartaSonidoNo.Checked Or Ventana.MenuMultimediaVozSi.Checked)
                         ' A hand with both on plays its sounds without error.
                         Ventana.MenuMultimediaVozSi.PerformClick()
                         ' The pair costs 2 and pays 2, so the credit stays at 80 while both
                         ' sounds are on.
                         Jugar(Ventana, "4 4 9 7 2", "CDTPC")
                         Assert.Equal("80", Ventana.TexCredito.Text)
                     End Sub)
    End Sub

    <Fact>
    Sub LaPrediccionSeGuardaYSeRestaura()
        ' Each EnElPrograma call builds a fresh window, so the second call can only see option 2
        ' if the choice was saved.
        EnElPrograma(Sub(Ventana) Ventana.MenuPrediccion2.PerformClick())
        EnElPrograma(Sub(Ventana)
                         Assert.True(Ventana.MenuPrediccion2.Checked)
                         Assert.False(Ventana.MenuPrediccion1.Checked)
                         ' Option 1 is chosen again, so the saved choice ends as option 1.
                         Ventana.MenuPrediccion1.PerformClick()
                     End Sub)
    End Sub

    <Fact>
    Sub ElFondoElegidoSeGuardaYSeRestaura()
        EnElPrograma(Sub(Ventana)
                         Ventana.MenuImagenFondo2.PerformClick()
                         ' Choosing a background also gives frmJugador an image.
                         Assert.NotNull(frmJugador.BackgroundImage)
                     End Sub)
        EnElPrograma(Sub(Ventana)
                         Assert.True(Ventana.MenuImagenFondo2.Checked)
                         Assert.False(Ventana.MenuSinImagenFondo.Checked)
                         Assert.NotNull(Ventana.BackgroundImage)
                         Ventana.MenuSinImagenFondo.PerformClick()
                     End Sub)
        ' A third window shows that the no-image choice was saved as well.
        EnElPrograma(Sub(Ventana) Assert.Null(Ventana.BackgroundImage))
    End Sub

    <Fact>
    Sub AyudaYAcercaDeInforman()
        EnElPrograma(Sub(Ventana)
                         Dim Ayuda = LeerMensaje()
                         Ventana.MenuAyuda.PerformClick()
                         Assert.StartsWith("Información: Apostar", Ayuda())
                         Dim Acerca = LeerMensaje()
                         Ventana.MenuAcerca.PerformClick()
                         Assert.StartsWith("Información: TelteRix PokerTec 2010", Acerca())
                     End Sub)
    End Sub

    <Fact>
    Sub LaPropagandaSeExtiendeYVolverLaRepone()
        EnElPrograma(Sub(Ventana)
                         ' OnMouseMove is protected, so it is called by reflection on the window,
                         ' with the pointer at (10, 10).
                         Dim Mover = Sub() GetType(Control).GetMethod("OnMouseMove", BindingFlags.NonPublic Or BindingFlags.Instance) _
                                               .Invoke(Ventana, {New MouseEventArgs(MouseButtons.None, 0, 10, 10, 0)})
                         Mover()
                         ' A mouse move before the advert is clicked does not show the return
                         ' button.
                         Assert.False(Ventana.BtnTTVolver.Visible)
                         ' OnClick is protected too, so clicking the advert also goes through
                         ' reflection.
                         GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance) _
                                         .Invoke(Ventana.WebPropaganda, {EventArgs.Empty})
                         Mover()
                         Assert.True(Ventana.BtnTTVolver.Visible And Ventana.TexURL.Visible)
                         Assert.Equal("http://www.telterix.example/", Ventana.TexURL.Text)
                         ' Once extended, the advert spans the window width less 5.
                         Assert.Equal(Ventana.Width - 5, Ventana.WebPropaganda.Width)
                         Ventana.BtnTTVolver.PerformClick()
                         ' Volver shrinks the advert back to its normal width of 500 and turns
                         ' GlbPublicidad off.
                         Assert.Equal(500, Ventana.WebPropaganda.Width)
                         Assert.False(GlbPublicidad Or Ventana.BtnTTVolver.Visible)
                         ' GlbPublicidad must come back on by itself. Application.DoEvents keeps
                         ' handling window messages for up to 2 seconds so that can happen.
                         Dim Hasta As Date = Now.AddSeconds(2)
                         Do Until GlbPublicidad Or Now > Hasta
                             Application.DoEvents()
                         Loop
                         Assert.True(GlbPublicidad)
                     End Sub)
    End Sub

    <Fact>
    Sub DonacionExtiendeLaPaginaDeDonacion()
        EnElPrograma(Sub(Ventana)
                         Ventana.MenuDonacion.PerformClick()
                         Assert.True(Ventana.BtnTTVolver.Visible)
                         ' Donación opens the extended view on the donation page rather than the
                         ' advert's page.
                         Assert.Equal("http://www.telterix.example/donacion.htm", Ventana.TexURL.Text)
                     End Sub)
    End Sub

    <Fact>
    Sub SalirCierraElPrograma()
        EnElPrograma(Sub(Ventana)
                         Ventana.MenuSalir.PerformClick()
                         ' Salir must leave the window no longer visible.
                         Assert.False(Ventana.Visible)
                     End Sub)
    End Sub

End Class
