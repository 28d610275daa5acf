' The question box of the program: FnLlamarPregunta gives it its text, and Sí or No closes it with
' their DialogResult.
Friend Class Pregunta
    Inherits System.Windows.Forms.Form
End Class
