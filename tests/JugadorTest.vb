''' <summary>
''' xUnit tests that drive the player dialog, the score handler and the best-scores dialog inside
''' the running program. Each test body is passed to EnElPrograma, so the main window and the shared
''' forms exist on the test thread. Modal dialogs are answered by handlers that AlMostrarse queues
''' before the click that opens them, because that click does not return until the dialog closes.
''' Each test registers players under fresh names, and those players stay in PokerTec.db unless the
''' test deletes them.
''' </summary>
Public Class JugadorTest

    ''' <summary>
    ''' The name is "J" plus the first 8 hex digits of a new GUID, such as "J3f9a0c1b", so list
    ''' assertions don't match players that earlier tests left behind.
    ''' </summary>
    Private Shared Function NombreNuevo() As String
        Return "J" & Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function

    ' Opens a new Jugador dialog, as the program opens frmJugador, and hands it to Uso.
    Private Shared Sub ConDialogo(ByVal Uso As Action(Of Jugador))
        ' Show, not ShowDialog, returns at once, so Uso can act on the open dialog; Using disposes
        ' this separate instance afterwards.
        Using Dialogo As New Jugador
            Dialogo.Show()
            Uso(Dialogo)
        End Using
    End Sub

    Private Shared Function Lista(ByVal Dialogo As Jugador) As String()
        ' The cast throws if the list holds anything other than strings.
        Return Dialogo.ListaJugadores.Items.Cast(Of String).ToArray()
    End Function

    Private Shared Sub Registrar(ByVal Nombre As String)
        ConDialogo(Sub(Dialogo)
                       Dialogo.TexNuevoJugador.Text = Nombre
                       Dialogo.BtnRegistrar.PerformClick()
                   End Sub)
    End Sub

    ' Eliminar on the player, with the question answered Sí or No; gives the message shown after.
    Private Shared Function Eliminar(ByVal Nombre As String, ByVal Respuesta As Boolean) As String
        ' This starts as a function giving Nothing, so a No answer returns Nothing; only Sí
        ' replaces it with LeerMensaje, as only then is a message expected.
        Dim Mensaje As Func(Of String) = Function() Nothing
        ConDialogo(Sub(Dialogo)
                       Dialogo.ListaJugadores.SelectedItem = Nombre
                       ' The answer must be queued before BtnEliminar is clicked, since that click
                       ' opens frmPregunta modally and waits inside its loop.
                       AlMostrarse(Function() frmPregunta, Sub() Call If(Respuesta, frmPregunta.BtnSi, frmPregunta.BtnNo).PerformClick())
                       If Respuesta Then Mensaje = LeerMensaje()
                       Dialogo.BtnEliminar.PerformClick()
                   End Sub)
        ' This is read only after the dialog has closed, when LeerMensaje's handler has already
        ' captured the text.
        Return Mensaje()
    End Function

    <Fact>
    Sub UnJugadorRegistradoSeListaYUnoEliminadoYaNo()
        EnElPrograma(Sub(Ventana)
                         Dim Nombre = NombreNuevo()
                         Registrar(Nombre)
                         ConDialogo(Sub(Dialogo) Assert.Contains(Nombre, Lista(Dialogo)))
                         Assert.Contains("han sido eliminados", Eliminar(Nombre, True))
                         ConDialogo(Sub(Dialogo) Assert.DoesNotContain(Nombre, Lista(Dialogo)))
                     End Sub)
    End Sub

    <Fact>
    Sub EliminarRespondidoNoConservaAlJugador()
        EnElPrograma(Sub(Ventana)
                         Dim Nombre = NombreNuevo()
                         Registrar(Nombre)
                         ' The returned message is ignored, because the No answer gives Nothing.
                         Eliminar(Nombre, False)
                         ConDialogo(Sub(Dialogo) Assert.Contains(Nombre, Lista(Dialogo)))
                     End Sub)
    End Sub

    <Fact>
    Sub UnNombreVacioSeRechaza()
        EnElPrograma(Sub(Ventana)
                         ConDialogo(Sub(Dialogo)
                                        ' The new dialog's TexNuevoJugador is empty, so Registrar
                                        ' must warn and leave the count unchanged.
                                        Dim Antes = Lista(Dialogo).Length
                                        Dim Mensaje = LeerMensaje()
                                        Dialogo.BtnRegistrar.PerformClick()
                                        Assert.StartsWith("Atención: Falta que ingreses", Mensaje())
                                        Assert.Equal(Antes, Lista(Dialogo).Length)
                                    End Sub)
                         ConDialogo(Sub(Dialogo) Assert.DoesNotContain("", Lista(Dialogo)))
                     End Sub)
    End Sub

    <Fact>
    Sub JugarSinJugadorAdvierteYConUnoJuegaComoEl()
        EnElPrograma(Sub(Ventana)
                         Dim Nombre = NombreNuevo()
                         Dim Advertencia As Func(Of String) = Nothing
                         ' Everything here runs inside the modal frmJugador opened by BtnJugador
                         ' below. The first BtnJugar, with no selection, must warn; the second,
                         ' with the new player selected, must close the dialog.
                         AlMostrarse(Function() frmJugador,
                                     Sub()
                                         frmJugador.TexNuevoJugador.Text = Nombre
                                         frmJugador.BtnRegistrar.PerformClick()
                                         frmJugador.TexSeleccionJugador.Text = ""
                                         Advertencia = LeerMensaje()
                                         frmJugador.BtnJugar.PerformClick()
                                         frmJugador.ListaJugadores.SelectedItem = Nombre
                                         frmJugador.BtnJugar.PerformClick()
                                     End Sub)
                         Ventana.BtnJugador.PerformClick()
                         Assert.StartsWith("Atención: Selecciona", Advertencia())
                         Assert.False(frmJugador.Visible)
                         Assert.Equal("TelteRix PokerTec 2010 jugando con " & Nombre, Ventana.Text)
                         Assert.NotNull(Ventana.FotoImagen.BackgroundImage)
                     End Sub)
    End Sub

    <Fact>
    Sub UnPuntajeSuperadoSeGuardaYUnoMenorNo()
        EnElPrograma(Sub(Ventana)
                         Dim Nombre = NombreNuevo()
                         Registrar(Nombre)
                         ' Setting JugadorActivo lets TexPuntaje_TextChanged save the score. 500
                         ' is stored, then 300 is not higher, so 500 stays.
                         JugadorActivo = Nombre
                         For Each Puntaje In {"500", "300"}
                             Ventana.TexPuntaje.Text = Puntaje
                         Next
                         ' This is cleared so that later changes to TexPuntaje don't write to this
                         ' player.
                         JugadorActivo = ""
                         SubAbrirTablaBD("SELECT Puntaje FROM Jugador WHERE Jugador = ?", Nombre)
                         Assert.Equal(500.0, TTabla.Rows(0)("Puntaje"))
                     End Sub)
    End Sub

    <Fact>
    Sub MejoresJugadoresLosOrdenaDelMayorPuntajeAlMenor()
        EnElPrograma(Sub(Ventana)
                         Dim Bajo = NombreNuevo(), Alto = NombreNuevo()
                         For Each Nombre In {Bajo, Alto}
                             Registrar(Nombre)
                             JugadorActivo = Nombre
                             Ventana.TexPuntaje.Text = If(Nombre = Alto, "900000", "10")
                         Next
                         JugadorActivo = ""
                         Dim Filas As String() = Nothing
                         AlMostrarse(Function() frmPuntaje, Sub()
                                                                Filas = frmPuntaje.ListaPuntajes.Items.Cast(Of String).ToArray()
                                                                frmPuntaje.BtnAceptar.PerformClick()
                                                            End Sub)
                         Ventana.MenuPuntaje.PerformClick()
                         ' Val reads the score after the tab; a row with no score gives Val("") =
                         ' 0.
                         Dim Puntajes = Filas.Select(Function(f) Val(f.Split(vbTab)(1))).ToArray()
                         ' The whole list, including other tests' players, must be in descending
                         ' order, and not only these two players.
                         Assert.Equal(Puntajes.OrderByDescending(Function(p) p), Puntajes)
                         Assert.True(Array.IndexOf(Filas, Alto & vbTab & "900000") < Array.IndexOf(Filas, Bajo & vbTab & "10"))
                     End Sub)
    End Sub

End Class
