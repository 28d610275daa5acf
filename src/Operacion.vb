Module Operacion

    '====[ VARIABLES GLOBALES ]================================================================
    Public frmJugador As New Jugador
    Public frmMensaje As New Mensaje
    Public frmPregunta As New Pregunta
    Public frmPuntaje As New Puntaje
    Public JugadorActivo As String = ""
    Public GlbPublicidad As Boolean
    Public GlbCantidadJugadas As Integer
    ' The last table read by SubAbrirTablaBD, and the adapter that writes its changes back.
    Public TTabla As DataTable
    Public BDTabla As SqliteDataAdapter
    '==========================================================================================

    Public Sub Main()
        ' The default instance runs, because Jugador reaches the main window through it.
        Application.Run(PokerTec)
    End Sub

    Public Sub SubAbrirTablaBD(ByVal Consulta As String, ByVal ParamArray Valores() As Object)
        ' Each ? in Consulta takes the next of Valores. The command builder lets
        ' BDTabla.Update(TTabla) write the inserts, updates and deletes made in TTabla.
        BDTabla = New SqliteDataAdapter(Consulta, "Data Source=" & Application.StartupPath & "/PokerTec.db")
        For Each Valor As Object In Valores
            BDTabla.SelectCommand.Parameters.Add(New SqliteParameter With {.Value = Valor})
        Next
        Dim Constructor As New SqliteCommandBuilder(BDTabla)
        TTabla = New DataTable
        BDTabla.Fill(TTabla)
    End Sub

    Public Sub SubLlamarMensaje(ByVal Mensaje As String, ByVal Tipo As String)
        ' Tipo "C" is a caution, "I" an information.
        frmMensaje.Text = If(Tipo = "C", "Atención", "Información")
        frmMensaje.EtqMensaje.Text = Mensaje
        frmMensaje.ShowDialog()
    End Sub

    Public Function FnLlamarPregunta(ByVal Mensaje As String) As Boolean
        frmPregunta.EtqPregunta.Text = Mensaje
        Return frmPregunta.ShowDialog() = DialogResult.Yes
    End Function

    Public Sub SubMensajeSonoro(ByVal Nombre As String)
        If PokerTec.MenuMultimediaVozSi.Checked Then My.Computer.Audio.Play(Application.StartupPath & "/Sonidos/" & Nombre & ".wav")
    End Sub

End Module
