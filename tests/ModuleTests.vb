''' <summary>
''' Checks SameNote against one enharmonic pair and one pair of different notes.
''' </summary>
Public Class ModuleTests
    <Fact>
    Public Sub SameNoteMatchesEnharmonicsOnlyAsListed()
        Assert.Equal("Y", Module1.SameNote("A#", "Bb"))
        Assert.Equal("N", Module1.SameNote("A#", "B"))
    End Sub
End Class
