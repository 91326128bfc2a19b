''' <summary>
''' Shows the notes of a service PC: the program's message dialog, its text box named for the notes.
''' </summary>
Public Class DialogNotes
    Inherits DialogGarvalinMsg

    Friend ReadOnly Property TextBoxNotes As TextBox
        Get
            Return TextBox1
        End Get
    End Property
End Class
