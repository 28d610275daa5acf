' Helper routines of the poker form: dealing random cards, filling the payout table from the
' stake, settling a finished hand, sorting card values, and applying sounds, images and saved
' settings. SubGenerarCartas fills one slot of Cartas per call, counted by NumeroCartaRepartida.
' SubFinJugada sets that counter back to zero, so each deal must finish with SubFinJugada before
' the next one starts. The payout labels that SubCalculoGanancia writes from TexApuesta are the
' same text that SubFinJugada later parses and adds to TexCredito.
Partial Friend Class PokerTec
    Inherits System.Windows.Forms.Form

#Region "Procedimientos"
    Sub SubGenerarCartas()
        ' The counter is the 1-based slot this call fills, so the first card after a reset goes
        ' into Cartas(1).
        NumeroCartaRepartida = NumeroCartaRepartida + 1
        Dim BooCartaExistente As Boolean
        Dim NumeroContador As Byte
        Do
            BooCartaExistente = False
            Do
                ' Int(Rnd() * 54) gives 0 to 53. With MenuBaraja1 checked, any card whose
                ' ValoresCartas entry is 15 is drawn again.
                Cartas(NumeroCartaRepartida) = Int(Rnd() * 54)
            Loop Until Not (ValoresCartas(Cartas(NumeroCartaRepartida)) = 15 And MenuBaraja1.Checked)
            ' Only slots 1 to n-1 are compared, so cards left from an earlier hand never block a
            ' draw. A repeat sets the flag and the outer loop draws a new card.
            For NumeroContador = 1 To NumeroCartaRepartida - 1
                If Cartas(NumeroCartaRepartida) = Cartas(NumeroContador) Then BooCartaExistente = True
            Next
        Loop Until BooCartaExistente = False
        SubSonidoMovimientoCarta()
    End Sub

    Private Sub SubCalculoGanancia()
        ' Each hand pays a fixed multiple of the stake, from 10x down to 1x. For example, a stake
        ' of 5 gives 50 for Repoker and 5 for Pareja.
        EtqNumeroRepoker.Text = (CSng(TexApuesta.Text) * 10).ToString
        EtqNumeroEscaleraColor.Text = (CSng(TexApuesta.Text) * 9).ToString
        EtqNumeroPoker.Text = (CSng(TexApuesta.Text) * 8).ToString
        EtqNumeroFull.Text = (CSng(TexApuesta.Text) * 7).ToString
        EtqNumeroColor.Text = (CSng(TexApuesta.Text) * 6).ToString
        EtqNumeroEscalera.Text = (CSng(TexApuesta.Text) * 5).ToString
        EtqNumeroTrio.Text = (CSng(TexApuesta.Text) * 4).ToString
        EtqNumeroFigura.Text = (CSng(TexApuesta.Text) * 3).ToString
        EtqNumeroDoblePareja.Text = (CSng(TexApuesta.Text) * 2).ToString
        EtqNumeroPareja.Text = TexApuesta.Text
    End Sub

    Private Sub SubFinJugada()
        ' SubCalculoJugadas is expected to mark the hand made by painting its label red. The chain
        ' below checks from the highest hand down, so only the best red label is paid.
        SubCalculoJugadas()
        If EtqRepoker.ForeColor = Color.Red Then
            TexCredito.Text = CSng(TexCredito.Text) + CSng(EtqNumeroRepoker.Text)
            ' Every winning hand from Trio up shows Perder. Figura, DoblePareja and Pareja show
            ' Golpe.
            SubColocarGrafico("Perder")
        ElseIf EtqEscaleraColor.ForeColor = Color.Red Then
            TexCredito.Text = CSng(TexCredito.Text) + CSng(EtqNumeroEscaleraColor.Text)
            SubColocarGrafico("Perder")
        ElseIf EtqPoker.ForeColor = Color.Red Then
            TexCredito.Text = CSng(TexCredito.Text) + CSng(EtqNumeroPoker.Text)
            SubColocarGrafico("Perder")
        ElseIf EtqFull.ForeColor = Color.Red Then
            TexCredito.Text = CSng(TexCredito.Text) + CSng(EtqNumeroFull.Text)
            SubColocarGrafico("Perder")
        ElseIf EtqColor.ForeColor = Color.Red Then
            TexCredito.Text = CSng(TexCredito.Text) + CSng(EtqNumeroColor.Text)
            SubColocarGrafico("Perder")
        ElseIf EtqEscalera.ForeColor = Color.Red Then
            TexCredito.Text = CSng(TexCredito.Text) + CSng(EtqNumeroEscalera.Text)
            SubColocarGrafico("Perder")
        ElseIf EtqTrio.ForeColor = Color.Red Then
            TexCredito.Text = CSng(TexCredito.Text) + CSng(EtqNumeroTrio.Text)
            SubColocarGrafico("Perder")
        ElseIf EtqFigura.ForeColor = Color.Red Then
            TexCredito.Text = CSng(TexCredito.Text) + CSng(EtqNumeroFigura.Text)
            SubColocarGrafico("Golpe")
        ElseIf EtqDoblePareja.ForeColor = Color.Red Then
            TexCredito.Text = CSng(TexCredito.Text) + CSng(EtqNumeroDoblePareja.Text)
            SubColocarGrafico("Golpe")
        ElseIf EtqPareja.ForeColor = Color.Red Then
            TexCredito.Text = CSng(TexCredito.Text) + CSng(EtqNumeroPareja.Text)
            SubColocarGrafico("Golpe")
        Else
            ' With no hand made, the payout table is zeroed and the image is Ganar.
            EtqNumeroRepoker.Text = "0"
            EtqNumeroEscaleraColor.Text = "0"
            EtqNumeroPoker.Text = "0"
            EtqNumeroFull.Text = "0"
            EtqNumeroColor.Text = "0"
            EtqNumeroEscalera.Text = "0"
            EtqNumeroTrio.Text = "0"
            EtqNumeroFigura.Text = "0"
            EtqNumeroDoblePareja.Text = "0"
            EtqNumeroPareja.Text = "0"
            SubColocarGrafico("Ganar")
        End If
        TexPuntaje.Text = FnPuntaje()
        TexApuesta.Text = "0"
        ' Resetting the counter lets the next deal start at slot 1. The button states then allow
        ' only a new bet.
        NumeroCartaRepartida = 0
        BtnApostar.Enabled = True
        BtnCartas.Enabled = False
        BtnServido.Enabled = False
    End Sub

    Private Sub SubOrdenar()
        Dim Posicion, Fila As Short
        ' Insertion sort of ValorCarta(1 to 5) into CartasOrdenadas, lowest first: column 1 the
        ' value, column 2 the 1-based slot the card sits in. Equal values keep their slot order.
        For Posicion = 1 To 5
            Fila = Posicion
            ' AndAlso stops the test at Fila = 1, so row 0 is never read.
            Do While Fila > 1 AndAlso CartasOrdenadas(Fila - 1, 1) > ValorCarta(Posicion)
                CartasOrdenadas(Fila, 1) = CartasOrdenadas(Fila - 1, 1)
                CartasOrdenadas(Fila, 2) = CartasOrdenadas(Fila - 1, 2)
                Fila = Fila - 1
            Loop
            CartasOrdenadas(Fila, 1) = ValorCarta(Posicion)
            CartasOrdenadas(Fila, 2) = Posicion
        Next
    End Sub

    Private Sub SubSonidoMovimientoCarta()
        If MenuCartaSonidoSi.Checked = True Then My.Computer.Audio.Play(Application.StartupPath & "/Sonidos/Carta.wav")
    End Sub

    Private Sub SubColocarGrafico(ByVal Nombre As String)
        ' The PC's reaction to the hand: Ganar, Perder or Golpe.
        If ImagenJugadorPC.Image IsNot Nothing Then ImagenJugadorPC.Image.Dispose()
        ImagenJugadorPC.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Graficos/" & Nombre & ".jpg")
    End Sub

    Private Function FnPuntaje() As Single
        ' The score is the credit times the hands played in this game.
        Return CSng(TexCredito.Text) * GlbCantidadJugadas
    End Function

    Private Function FnCreditoInicial() As Single
        ' If both options are checked, 120 takes precedence. With neither checked, the credit is
        ' 80.
        If MenuCredito120.Checked Then Return 120
        If MenuCredito180.Checked Then Return 180
        Return 80
    End Function

    Private Sub SubColocarFondo(ByVal Imagen As System.Drawing.Image)
        ' The same image object is shared by this form and the four other forms.
        Me.BackgroundImage = Imagen
        frmJugador.BackgroundImage = Imagen
        frmMensaje.BackgroundImage = Imagen
        frmPregunta.BackgroundImage = Imagen
        frmPuntaje.BackgroundImage = Imagen
    End Sub

    Private Sub SubGuardarFondo(ByVal Opcion As Byte)
        ' Options 1 to 3 are the three images of the Pantalla menu and 4 is none.
        Try
            SubAbrirTablaBD("SELECT * FROM Configuracion")
            ' Only the first row of Configuracion is written. If the table is empty, the exception
            ' is shown in the message box below.
            TTabla.Rows(0).Item("Fondo") = Opcion
            ' Update writes the change to the database, and AcceptChanges then marks the row as
            ' unchanged.
            BDTabla.Update(TTabla) : TTabla.AcceptChanges()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix PokerTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

End Class
