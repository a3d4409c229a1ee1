''' <summary>
''' Shows the stencil columns that SROptions adds, one list per string: ListBox2 is the low E
''' string (row 5) and ListBox7 the high E string (row 0).
''' </summary>
Public Class Tester

End Class
