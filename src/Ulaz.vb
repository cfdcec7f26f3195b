''' <summary>
''' Holds public, program-wide shared state: a Boolean flag starting False, two Doubles starting at
''' zero, and an Integer starting at one.
''' </summary>
Module Ulaz
    Public odgovorTextualnihPolja As Boolean = False
    Public trenutnoNajveciX As Double = 0.0
    Public vremeTrenutnoNajvecegX As Double = 0.0
    Public kontrola As Integer = 1
End Module
