''' <summary>
''' Each time the dialog becomes visible, it fills ListaPuntajes with every player and their score,
''' best first, from the shared TTabla that SubAbrirTablaBD reads. A database error is shown in a
''' message box.
''' </summary>
Friend Class Puntaje
    Inherits System.Windows.Forms.Form

    Private Sub Puntaje_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        Dim Row As DataRow

        ' The list is read again each time the dialog opens, best score first.
        If Not Me.Visible Then Exit Sub
        Try
            SubAbrirTablaBD("SELECT * FROM Jugador ORDER BY Puntaje DESC")

            ListaPuntajes.Items.Clear()
            For Each Row In TTabla.Rows
                ' DBNull.ToString gives an empty string, so a player with no score shows the name
                ' and a tab only.
                ListaPuntajes.Items.Add(Row("Jugador").ToString & vbTab & Row("Puntaje").ToString)
            Next

        Catch Ex As Exception
            MessageBox.Show(Ex.Message, "TelteRix PokerTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
