''' <summary>
''' Lets the user pick, add or delete a player name stored in the Jugador table, then hands control
''' to the PokerTec form. Each database action first calls SubAbrirTablaBD with a query and then
''' works on the rows in TTabla, with BDTabla writing changes back. Choosing a name fills
''' TexSeleccionJugador, whose change handler copies it into JugadorActivo and the PokerTec caption.
''' Jugar, a double click or Enter then prepares PokerTec and closes this form. A web banner grows
''' to fill the form once it has left its start page while GlbPublicidad is set, and the return
''' button shrinks it again.
''' </summary>
Friend Class Jugador
    Inherits System.Windows.Forms.Form

    Dim NumeroArchivo As Byte
    ''' <summary>
    ''' Ciclo is a form-level field used as the loop counter in the load handler.
    ''' </summary>
    Dim Ciclo As Integer

    '-----------------------
    ' INICIO DEL FORMULARIO
    '-----------------------

    Private Sub Jugador_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim Row As DataRow

        Try
            ' The icon is read from the startup folder; if the file is missing, the exception
            ' skips filling the player list.
            Image2.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/ma_smile 004.ico")

            ' COLOCO LA PROPAGANDA WEB
            WebPropaganda.Navigate("http://www.telterix.example/propaganda2.htm")

            ' CARGO LA LISTA DE JUGADORES
            ' -----------------------------------------
            SubAbrirTablaBD("SELECT * FROM Jugador")

            ' Clearing first keeps names from appearing twice if the list already had items.
            ListaJugadores.Items.Clear()
            For Ciclo = 0 To TTabla.Rows.Count - 1
                Row = TTabla.Rows(Ciclo)
                ListaJugadores.Items.Add(Row("Jugador").ToString)
            Next

        Catch Ex As Exception
            MessageBox.Show(Ex.Message, "TelteRix PokerTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    Private Sub ListaJugadores_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListaJugadores.SelectedIndexChanged
        ' Only a non-empty selection updates the chosen name and enables Eliminar.
        If ListaJugadores.Text <> "" Then
            TexSeleccionJugador.Text = Trim(ListaJugadores.Text)
            BtnEliminar.Enabled = True
        End If

    End Sub

    Private Sub ListaJugadores_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListaJugadores.DoubleClick
        ' Double click and Enter reuse the Jugar handler, so its empty-selection check applies to
        ' them as well.
        BtnJugar_Click(BtnJugar, New System.EventArgs())
    End Sub

    Private Sub ListaJugadores_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles ListaJugadores.KeyPress
        If eventArgs.KeyChar = Chr(13) Then                      'ENTER
            BtnJugar_Click(BtnJugar, New System.EventArgs())
        End If

    End Sub

    Private Sub TexSeleccionJugador_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TexSeleccionJugador.TextChanged
        ' Every change is copied to JugadorActivo and the PokerTec caption, including the reset to
        ' an empty string after a deletion.
        JugadorActivo = TexSeleccionJugador.Text
        PokerTec.Text = "TelteRix PokerTec 2010 jugando con " + TexSeleccionJugador.Text
    End Sub

    Private Sub BtnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEliminar.Click
        Dim Row As DataRow
        Dim Mensaje As String

        Try
            Mensaje = "¿Deseas eliminar los datos del jugador " + Chr(34) + ListaJugadores.Text + Chr(34) + "?"

            If FnLlamarPregunta(Mensaje) Then
                ' Single quotes are doubled so a name such as O'Neil still matches inside the SQL
                ' literal.
                SubAbrirTablaBD("SELECT * FROM Jugador WHERE Jugador = '" + Replace(ListaJugadores.Text, "'", "''") + "'")

                ' Only the first matching row is deleted; if none matches, Rows(0) throws and the
                ' catch shows the message with the list unchanged.
                Row = TTabla.Rows(0)
                Row.Delete()
                BDTabla.Update(TTabla)

                Mensaje = "Los datos del Jugador " + Chr(34) + ListaJugadores.Text + Chr(34) + " han sido eliminados."
                SubLlamarMensaje(Mensaje, "I")

                ' SelectedIndex still points at the deleted name because the list has not changed
                ' since the selection.
                ListaJugadores.Items.RemoveAt(ListaJugadores.SelectedIndex)
                BtnEliminar.Enabled = False
                ' Clearing TexSeleccionJugador also empties JugadorActivo through its change
                ' handler, so Jugar needs a new selection.
                TexNuevoJugador.Text = ""
                TexSeleccionJugador.Text = ""
            End If

        Catch Ex As Exception
            MessageBox.Show(Ex.Message, "TelteRix PokerTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    Private Sub BtnRegistrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRegistrar.Click
        Dim Row As DataRow
        Dim Mensaje As String

        Try
            ' Only an empty box is rejected; a repeated name is passed to the database as is, and
            ' any error it raises is shown by the catch.
            If TexNuevoJugador.Text = "" Then
                Mensaje = "Falta que ingreses tu " + Chr(34) + "nombre de jugador" + Chr(34) + " en la caja " + Chr(34) + "Nuevo Jugador" + Chr(34) + ", si no está en la lista de jugadores. Recordá que tu nombre solo debe ser usado por vos."
                SubLlamarMensaje(Mensaje, "C")
            Else
                SubAbrirTablaBD("SELECT * FROM Jugador")

                ' agrego fila en la base de datos
                Row = TTabla.NewRow()
                Row("Jugador") = TexNuevoJugador.Text

                TTabla.Rows.Add(Row)
                BDTabla.Update(TTabla)
                ' AcceptChanges marks the added row as unchanged after the update, so a later
                ' update does not send it again.
                TTabla.AcceptChanges()

                ' The list grows only after the database update succeeds, since a failure jumps to
                ' the catch first.
                ListaJugadores.Items.Add(TexNuevoJugador.Text)
            End If

        Catch Ex As Exception
            MessageBox.Show(Ex.Message, "TelteRix PokerTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    Private Sub BtnJugar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnJugar.Click
        Dim Mensaje As String

        Try
            If TexSeleccionJugador.Text = "" Then
                Mensaje = "Selecciona tu " + Chr(34) + "nombre de jugador" + Chr(34) + " de la lista."
                SubLlamarMensaje(Mensaje, "C")
            Else
                PokerTec.DisTapar.Visible = False
                ' For Rnd() = 0.73, Int(7.3) is 7, 7 * 5 / 10 is 3.5, and CShort rounds half to
                ' even, giving nat4.jpg; results run from 0 to 4.
                PokerTec.FotoImagen.BackgroundImage = System.Drawing.Image.FromFile(Application.StartupPath & "/nat" & CShort(Int(Rnd() * 10!) * 5! / 10!) & ".jpg")

                ' Calling the score handler directly lets PokerTec refresh from its current score
                ' before this form closes.
                PokerTec.TexPuntaje_TextChanged(PokerTec.TexPuntaje, New System.EventArgs())
                Me.Close()
            End If
        Catch Ex As Exception
            MessageBox.Show(Ex.Message, "TelteRix PokerTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    ' -----------------------------------
    ' SUBRUTINAS DE MOSTRAR PROPAGANDAS
    ' -----------------------------------


    Private Sub SubWebPublicidad()
        ' Stretches the banner over the form, leaving a strip at the bottom, and hides the player
        ' list behind it.
        Me.WebPropaganda.Left = 0
        Me.WebPropaganda.Top = 0
        Me.WebPropaganda.Width = Me.Width - 5
        Me.WebPropaganda.Height = Me.Height - 80
        BtnTTVolver.Visible = True
        TexURL.Visible = True

        ListaJugadores.Visible = False

        TexURL.Text = WebPropaganda.LocationURL  'url
    End Sub

    Private Sub Jugador_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        ' Mouse moves expand the banner only after it has navigated away from its start page and
        ' GlbPublicidad is set.
        If ((WebPropaganda.LocationURL <> "http://www.telterix.example/propaganda2.htm") And GlbPublicidad) Then
            SubWebPublicidad()
        End If

    End Sub

    Private Sub BtnTTVolver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTTVolver.Click
        Dim Segundo As Integer = TimeOfDay.Second

        ' Clearing GlbPublicidad keeps the mouse move handler from expanding the banner again
        ' after it returns to its start page.
        GlbPublicidad = False
        PokerTec.Temporizador.Enabled = True
        WebPropaganda.Navigate("http://www.telterix.example/propaganda2.htm")
        Me.WebPropaganda.Left = 0
        Me.WebPropaganda.Top = 0
        ' These fixed sizes restore the small banner strip.
        Me.WebPropaganda.Width = 500
        Me.WebPropaganda.Height = 64
        BtnTTVolver.Visible = False
        TexURL.Visible = False

        ListaJugadores.Visible = True

        ' Spins until the clock second changes, holding the form for up to one second before the
        ' handler returns.
        Do
        Loop While TimeOfDay.Second = Segundo
    End Sub

End Class
