''' <summary>
''' Checks that NoteFromNumber names pitch classes counted from C, with sharps or flats chosen by
''' the flag, e.g. 22 wraps to 10, Bb.
''' </summary>
Public Class NoteFromNumberTests

    <Fact>
    Public Sub SpellsBlackKeysBySelectionAndNamesHigherOctavesByPitchClass()
        Assert.Equal("C#", NoteFromNumber(1, True))
        Assert.Equal("Db", NoteFromNumber(1, False))
        Assert.Equal("E", NoteFromNumber(4, False))
        Assert.Equal("C", NoteFromNumber(12, True))
        Assert.Equal("Bb", NoteFromNumber(22, False))
        Assert.Equal("C", NoteFromNumber(24, True))
    End Sub

End Class
