' Stand-in for the VB6 control arrays of Microsoft.VisualBasic.Compatibility, a library not to be had
' here: a small working replacement with only what PokerTec calls.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    ''' <summary>Controls of one kind, each reached by the index that SetIndex gave it.</summary>
    Public Class ControlArray(Of T As Control)
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly Controles As New Dictionary(Of Short, T)

        Public Sub New(ByVal Contenedor As IContainer)
            Contenedor.Add(Me)
        End Sub

        Public Sub SetIndex(ByVal Control As T, ByVal Indice As Short)
            Controles(Indice) = Control
        End Sub

        Default Public ReadOnly Property Item(ByVal Indice As Short) As T
            Get
                Return Controles(Indice)
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class PictureBoxArray
        Inherits ControlArray(Of PictureBox)

        Public Sub New(ByVal Contenedor As IContainer)
            MyBase.New(Contenedor)
        End Sub
    End Class

    Public Class CheckBoxArray
        Inherits ControlArray(Of CheckBox)

        Public Sub New(ByVal Contenedor As IContainer)
            MyBase.New(Contenedor)
        End Sub
    End Class

End Namespace
