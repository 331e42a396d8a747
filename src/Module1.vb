''' <summary>
''' Converts an integer pitch number to a note name within its octave, spelling the five black-key
''' pitch classes as sharps or flats according to the caller's flag.
''' </summary>
Module Module1
    ''' <summary>
    ''' Defaults to True, which in NoteFromNumber's SharpFlat convention selects sharp spellings.
    ''' </summary>
    Public SharpFlatSelection As Boolean = True
    ''' <summary>
    ''' SharpFlat True gives sharps, False gives flats; only classes 1, 3, 6, 8 and 10 depend on it.
    ''' </summary>
    Public Function NoteFromNumber(ByVal Number As Integer, SharpFlat As Boolean) As String

        ' This empty default is what comes back when no case matches.
        Dim Note As String = ""

        ' Whole octaves are subtracted, so every non-negative number names its pitch class (14 gives
        ' D, 24 gives C). Negatives match no case and return the empty string.
        Select Case Number Mod 12
            Case 0
                Note = "C"
            Case 1
                ' For example 13 Mod 12 is 1, giving "C#" with True and "Db" with False.
                If SharpFlat = True Then
                    Note = "C#"
                Else
                    Note = "Db"
                End If

            Case 2
                Note = "D"

            Case 3
                If SharpFlat = True Then
                    Note = "D#"
                Else
                    Note = "Eb"
                End If

            Case 4
                Note = "E"
            Case 5
                Note = "F"

            Case 6
                If SharpFlat = True Then
                    Note = "F#"
                Else
                    Note = "Gb"
                End If

            Case 7
                Note = "G"
            Case 8
                If SharpFlat = True Then
                    Note = "G#"
                Else
                    Note = "Ab"
                End If

            Case 9
                Note = "A"
            Case 10
                If SharpFlat = True Then
                    Note = "A#"
                Else
                    Note = "Bb"
                End If

            Case 11
                Note = "B"

        End Select


        Return Note


    End Function

End Module
