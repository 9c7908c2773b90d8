Module Module1

    ''' <summary>
    ''' The running timer window. Form1_Load sets it, and Form2 reaches Form1 through it.
    ''' </summary>
    Public F1 As Form1

End Module
