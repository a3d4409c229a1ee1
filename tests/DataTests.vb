''' <summary>
''' Loads the scale list, then opens TheoryTesting and checks that its answer buttons show
''' double-sharp note names and, once chord degrees are chosen, degree names such as b9 and 13.
''' </summary>
Public Class DataTests
    <Fact>
    Public Sub TheoryTestingAnswerButtonsShowTheShippedNoteAndDegreeChoices()
        SightReader_Module.populate_scalelist()
        Using f As New TheoryTesting()
            f.Show()
            Assert.Equal("Bx", f.Button3.Text)
            Assert.Equal("Ax", f.Button46.Text)
            f.ChordsToolStripMenuItem.Checked = True
            f.ScalesToolStripMenuItem.Checked = False
            f.DegreesToolStripMenuItem.PerformClick()
            Assert.Equal("b9", f.Button19.Text)
            Assert.Equal("13", f.Button42.Text)
        End Using
    End Sub
End Class
