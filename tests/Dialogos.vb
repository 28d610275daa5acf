Imports System.Reflection
Imports System.Runtime.ExceptionServices

' The forms belong to the thread that made them, so every test runs on one and the same thread.
<Assembly: CollectionBehavior(DisableTestParallelization:=True, MaxParallelThreads:=1)>

' Test helpers: the program started as its Sub Main starts it, and answers to the modal dialogs
' that it opens, given from the loop that shows them.
Friend Module Dialogos

    ' Runs Accion at the first idle moment in which Ventana is shown, then never again.
    Sub AlMostrarse(ByVal Ventana As Func(Of Form), ByVal Accion As Action)
        Dim Manejador As EventHandler = Nothing
        Manejador = Sub(s, e)
                        If Ventana() Is Nothing OrElse Not Ventana().Visible Then Exit Sub
                        RemoveHandler Application.Idle, Manejador
                        Accion()
                    End Sub
        AddHandler Application.Idle, Manejador
    End Sub

    ' Starts the program through Operacion.Main and runs Prueba on its main window once that shows;
    ' then closes the window, which ends the program, and throws what Prueba threw.
    Sub EnElPrograma(ByVal Prueba As Action(Of PokerTec))
        Dim Fallo As Exception = Nothing
        AlMostrarse(Function() Application.OpenForms("PokerTec"),
                    Sub()
                        Dim Ventana As PokerTec = Application.OpenForms("PokerTec")
                        Try
                            Prueba(Ventana)
                        Catch ex As Exception
                            Fallo = ex
                        End Try
                        Ventana.Close()
                    End Sub)
        Operacion.Main()
        If Fallo IsNot Nothing Then ExceptionDispatchInfo.Capture(Fallo).Throw()
    End Sub

    ' Shows Mensaje's next text, which SubLlamarMensaje sets, and closes it with Aceptar.
    Function LeerMensaje() As Func(Of String)
        Dim Texto As String = Nothing
        AlMostrarse(Function() frmMensaje, Sub()
                                               Texto = frmMensaje.Text & ": " & frmMensaje.EtqMensaje.Text
                                               frmMensaje.BtnAceptar.PerformClick()
                                           End Sub)
        Return Function() Texto
    End Function

    ' A private field of the main window, as the dealt cards ValorCarta and PaloCarta.
    Function Campo(ByVal Nombre As String) As FieldInfo
        Return GetType(PokerTec).GetField(Nombre, BindingFlags.NonPublic Or BindingFlags.Instance)
    End Function

End Module
