' The message box of the program: SubLlamarMensaje gives it its text and caption, and Aceptar closes
' it through its DialogResult.
Friend Class Mensaje
    Inherits System.Windows.Forms.Form
End Class
