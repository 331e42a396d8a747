''' <summary>
''' Turns a chosen root note plus a chosen scale or chord type into lists of note names. Three
''' selectors (the root list, the scale combo and the chord combo) each raise a handler that
''' rewrites a structure text box and refills the scale and/or chord note lists through ComputeScale
''' and ComputeChord. Both compute routines read the root from lstRoot.SelectedIndex, add fixed
''' semitone offsets to it, and pass each sum with the shared SharpFlatSelection flag to
''' NoteFromNumber to get its name. The sharp and flat option buttons set that flag, refresh both
''' note lists, and relabel the twelve root entries while keeping the same root index selected.
''' </summary>
Friend Class frmMain

    ''' <summary>
    ''' Sets the starting selections. Each assignment that changes an index raises that control's
    ''' SelectedIndexChanged handler, so the structure boxes and note lists are filled here as a
    ''' side effect, in the order scale, root, chord. The sharp flag is set only after those
    ''' handlers have run.
    ''' </summary>
    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        cmbScale.SelectedIndex = 0
        lstRoot.SelectedIndex = 0 'default: Do
        cmbChord.SelectedIndex = 1 'maggiore

        'default: diesis
        SharpFlatSelection = True

    End Sub

    ''' <summary>
    ''' Shows the step pattern of the chosen scale, then refills the note list. In the text, T is a
    ''' tone of two semitones, S is a semitone and 3S is three semitones. The numbers in brackets
    ''' are the running sums of those steps, and they are the same offsets that ComputeScale adds to
    ''' the root for the same index, so keep the two in step when editing a case.
    ''' </summary>
    Private Sub cmbScale_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbScale.SelectedIndexChanged

        Select Case cmbScale.SelectedIndex
            ' Cases 0 to 6 are the seven rotations of the step pattern T-T-S-T-T-T-S, each case
            ' starting one step further along. For example, case 1 begins on the second step and
            ' gives T-S-T-T-T-S-T.
            Case 0
                txtScaleStruct.Text = "T-T-S-T-T-T-S (0-2-4-5-7-9-11-12)"
            Case 1
                txtScaleStruct.Text = "T-S-T-T-T-S-T (0-2-3-5-7-9-10-12)"
            Case 2
                txtScaleStruct.Text = "S-T-T-T-S-T-T (0-1-3-5-7-8-10-12)"
            Case 3
                txtScaleStruct.Text = "T-T-T-S-T-T-S (0-2-4-6-7-9-11-12)"
            Case 4
                txtScaleStruct.Text = "T-T-S-T-T-S-T (0-2-4-5-7-9-10-12)"
            Case 5
                txtScaleStruct.Text = "T-S-T-T-S-T-T (0-2-3-5-7-8-10-12)"
            Case 6
                txtScaleStruct.Text = "S-T-T-S-T-T-T (0-1-3-5-6-8-10-12)"
            ' Cases 7 to 13 rotate T-S-T-T-S-3S-S in the same way. Check case 7: the steps
            ' 2,1,2,2,1,3,1 give the running sums 2,3,5,7,8,11,12.
            Case 7
                txtScaleStruct.Text = "T-S-T-T-S-3S-S (0-2-3-5-7-8-11-12)"
            Case 8
                txtScaleStruct.Text = "S-T-T-S-3S-S-T (0-1-3-5-6-9-10-12)"
            Case 9
                txtScaleStruct.Text = "T-T-S-3S-S-T-S (0-2-4-5-8-9-11-12)"
            Case 10
                txtScaleStruct.Text = "T-S-3S-S-T-S-T (0-2-3-6-7-9-10-12)"
            Case 11
                txtScaleStruct.Text = "S-3S-S-T-S-T-T (0-1-4-5-7-8-10-12)"
            Case 12
                txtScaleStruct.Text = "3S-S-T-S-T-T-S (0-3-4-6-7-9-11-12)"
            Case 13
                txtScaleStruct.Text = "S-T-S-T-T-S-3S (0-1-3-4-6-8-9-12)"
            ' Cases 14 to 20 rotate T-S-T-T-T-T-S, again one step further per case. For example,
            ' case 15 starts on the second step and gives S-T-T-T-T-S-T.
            Case 14
                txtScaleStruct.Text = "T-S-T-T-T-T-S (0-2-3-5-7-9-11-12)"
            Case 15
                txtScaleStruct.Text = "S-T-T-T-T-S-T (0-1-3-5-7-9-10-12)"
            Case 16
                txtScaleStruct.Text = "T-T-T-T-S-T-S (0-2-4-6-8-9-11-12)"
            Case 17
                txtScaleStruct.Text = "T-T-T-S-T-S-T (0-2-4-6-7-9-10-12)"
            Case 18
                txtScaleStruct.Text = "T-T-S-T-S-T-T (0-2-4-5-7-8-10-12)"
            Case 19
                txtScaleStruct.Text = "T-S-T-S-T-T-T (0-2-3-5-6-8-10-12)"
            Case 20
                txtScaleStruct.Text = "S-T-S-T-T-T-T (0-1-3-4-6-8-10-12)"
        End Select

        ' Only indexes 0 to 20 have text here, and ComputeScale covers the same range. An index
        ' outside that range leaves the text as it was and leaves the note list cleared and empty.
        ComputeScale(cmbScale.SelectedIndex)

    End Sub

    ''' <summary>
    ''' Mirrors the scale handler for chords. Here 2T means four semitones and 3S means three, and
    ''' the bracketed offsets match the ones ComputeChord adds for the same index.
    ''' </summary>
    Private Sub cmbChord_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbChord.SelectedIndexChanged

        Select Case cmbChord.SelectedIndex
            ' Index 0 opens frmCustomChord and shows only a placeholder. ComputeChord adds no
            ' notes for 0, so after this handler the chord list is left empty.
            Case 0
                txtChordStruct.Text = "..."
                frmCustomChord.Show()
            Case 1
                txtChordStruct.Text = "2T-3S (0-4-7)"
            Case 2
                txtChordStruct.Text = "3S-2T (0-3-7)"
            Case 3
                txtChordStruct.Text = "3S-3S (0-3-6)"
            Case 4
                txtChordStruct.Text = "2T-3S-2T (0-4-7-11)"
            Case 5
                txtChordStruct.Text = "3S-2T-3S (0-3-7-10)"
            Case 6
                txtChordStruct.Text = "2T-3S-3S (0-4-7-10)"
            Case 7
                txtChordStruct.Text = "3S-3S-2T (0-3-6-10)"
        End Select

        ComputeChord(cmbChord.SelectedIndex)

    End Sub

    ''' <summary>
    ''' Fills lstScaleNotes with eight names: the root, six further degrees and the octave at offset
    ''' 12. It is Public, so it can be called from outside this form with a scale index. Example:
    ''' root 0 with case 0 passes the numbers 0,2,4,5,7,9,11,12 to NoteFromNumber.
    ''' </summary>
    Public Sub ComputeScale(ScaleType As Integer)

        ' The root is the position in lstRoot, which is 0 to 11 when an item is selected. With the
        ' root at 11 the last offset gives 23, so handling numbers above 11 is left to
        ' NoteFromNumber.
        Dim tonica As Integer = lstRoot.SelectedIndex

        ' Cleared first so that each call replaces the list instead of appending to it. A
        ' ScaleType with no matching case leaves the list empty.
        lstScaleNotes.Items.Clear()

        ' Each case adds seven offsets inside the octave in rising order, followed by 12. The
        ' order of the Add calls is the order the notes appear in the list.
        Select Case ScaleType

            Case 0
                ' The first entry is always the root itself, at offset 0.
                lstScaleNotes.Items.Add(NoteFromNumber(tonica, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 2, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 4, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 5, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 7, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 9, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 11, SharpFlatSelection))
                ' Offset 12 is the root again, one octave higher. It closes the eight-entry list
                ' in every case.
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 12, SharpFlatSelection))
            ' The offsets here, and in each case below, are the ones printed in brackets by
            ' cmbScale_SelectedIndexChanged for the same index.
            Case 1
                lstScaleNotes.Items.Add(NoteFromNumber(tonica, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 2, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 3, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 5, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 7, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 9, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 10, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 12, SharpFlatSelection))
            Case 2
                lstScaleNotes.Items.Add(NoteFromNumber(tonica, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 1, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 3, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 5, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 7, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 8, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 10, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 12, SharpFlatSelection))
            Case 3
                lstScaleNotes.Items.Add(NoteFromNumber(tonica, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 2, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 4, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 6, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 7, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 9, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 11, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 12, SharpFlatSelection))
            Case 4
                lstScaleNotes.Items.Add(NoteFromNumber(tonica, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 2, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 4, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 5, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 7, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 9, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 10, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 12, SharpFlatSelection))
            Case 5
                lstScaleNotes.Items.Add(NoteFromNumber(tonica, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 2, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 3, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 5, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 7, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 8, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 10, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 12, SharpFlatSelection))
            Case 6
                lstScaleNotes.Items.Add(NoteFromNumber(tonica, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 1, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 3, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 5, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 6, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 8, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 10, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 12, SharpFlatSelection))
            ' From case 7 onward a three-semitone step appears in the pattern, here the jump from
            ' offset 8 to offset 11.
            Case 7
                lstScaleNotes.Items.Add(NoteFromNumber(tonica, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 2, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 3, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 5, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 7, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 8, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 11, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 12, SharpFlatSelection))
            Case 8
                lstScaleNotes.Items.Add(NoteFromNumber(tonica, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 1, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 3, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 5, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 6, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 9, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 10, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 12, SharpFlatSelection))
            Case 9
                lstScaleNotes.Items.Add(NoteFromNumber(tonica, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 2, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 4, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 5, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 8, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 9, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 11, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 12, SharpFlatSelection))
            Case 10
                lstScaleNotes.Items.Add(NoteFromNumber(tonica, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 2, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 3, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 6, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 7, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 9, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 10, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 12, SharpFlatSelection))
            Case 11
                lstScaleNotes.Items.Add(NoteFromNumber(tonica, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 1, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 4, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 5, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 7, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 8, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 10, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 12, SharpFlatSelection))
            ' Case 12 opens with the three-semitone step, so its second note sits at offset 3
            ' rather than 1 or 2.
            Case 12
                lstScaleNotes.Items.Add(NoteFromNumber(tonica, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 3, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 4, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 6, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 7, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 9, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 11, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 12, SharpFlatSelection))
            Case 13
                lstScaleNotes.Items.Add(NoteFromNumber(tonica, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 1, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 3, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 4, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 6, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 8, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 9, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 12, SharpFlatSelection))
            ' Case 14 differs from case 1 only in its seventh degree, which is at 11 instead of
            ' 10.
            Case 14
                lstScaleNotes.Items.Add(NoteFromNumber(tonica, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 2, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 3, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 5, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 7, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 9, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 11, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 12, SharpFlatSelection))
            Case 15
                lstScaleNotes.Items.Add(NoteFromNumber(tonica, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 1, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 3, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 5, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 7, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 9, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 10, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 12, SharpFlatSelection))
            Case 16
                lstScaleNotes.Items.Add(NoteFromNumber(tonica, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 2, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 4, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 6, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 8, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 9, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 11, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 12, SharpFlatSelection))
            Case 17
                lstScaleNotes.Items.Add(NoteFromNumber(tonica, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 2, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 4, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 6, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 7, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 9, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 10, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 12, SharpFlatSelection))
            Case 18
                lstScaleNotes.Items.Add(NoteFromNumber(tonica, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 2, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 4, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 5, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 7, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 8, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 10, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 12, SharpFlatSelection))
            Case 19
                lstScaleNotes.Items.Add(NoteFromNumber(tonica, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 2, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 3, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 5, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 6, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 8, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 10, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 12, SharpFlatSelection))
            Case 20
                lstScaleNotes.Items.Add(NoteFromNumber(tonica, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 1, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 3, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 4, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 6, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 8, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 10, SharpFlatSelection))
                lstScaleNotes.Items.Add(NoteFromNumber(tonica + 12, SharpFlatSelection))
        End Select

    End Sub

    ''' <summary>
    ''' Fills lstChordNotes with three or four names built on the root, using the same root index
    ''' and sharp/flat flag as ComputeScale. Example: root 2 with case 5 passes the numbers
    ''' 2,5,9,12.
    ''' </summary>
    Public Sub ComputeChord(ChordType As Integer)

        Dim tonica As Integer = lstRoot.SelectedIndex

        ' Cleared first so that an index with no notes, such as 0, leaves the list empty instead
        ' of still showing the previous chord.
        lstChordNotes.Items.Clear()

        Select Case ChordType
            Case 0

            ' The triads, cases 1 to 3, put the third at 4 or 3 semitones above the root and the
            ' fifth at 7 semitones, or at 6 for the dim case.
            Case 1 'M
                lstChordNotes.Items.Add(NoteFromNumber(tonica, SharpFlatSelection))
                lstChordNotes.Items.Add(NoteFromNumber(tonica + 4, SharpFlatSelection))
                lstChordNotes.Items.Add(NoteFromNumber(tonica + 7, SharpFlatSelection))

            Case 2 'm
                lstChordNotes.Items.Add(NoteFromNumber(tonica, SharpFlatSelection))
                lstChordNotes.Items.Add(NoteFromNumber(tonica + 3, SharpFlatSelection))
                lstChordNotes.Items.Add(NoteFromNumber(tonica + 7, SharpFlatSelection))

            Case 3 'dim
                lstChordNotes.Items.Add(NoteFromNumber(tonica, SharpFlatSelection))
                lstChordNotes.Items.Add(NoteFromNumber(tonica + 3, SharpFlatSelection))
                lstChordNotes.Items.Add(NoteFromNumber(tonica + 6, SharpFlatSelection))

            ' The four-note chords, cases 4 to 7, take a triad from cases 1 to 3 and add a seventh
            ' on top. Cases 4 and 6 build on case 1 with 11 and 10, case 5 builds on case 2 with
            ' 10, and case 7 builds on case 3 with 10.
            Case 4 'M7
                lstChordNotes.Items.Add(NoteFromNumber(tonica, SharpFlatSelection))
                lstChordNotes.Items.Add(NoteFromNumber(tonica + 4, SharpFlatSelection))
                lstChordNotes.Items.Add(NoteFromNumber(tonica + 7, SharpFlatSelection))
                lstChordNotes.Items.Add(NoteFromNumber(tonica + 11, SharpFlatSelection))

            Case 5 'm7
                lstChordNotes.Items.Add(NoteFromNumber(tonica, SharpFlatSelection))
                lstChordNotes.Items.Add(NoteFromNumber(tonica + 3, SharpFlatSelection))
                lstChordNotes.Items.Add(NoteFromNumber(tonica + 7, SharpFlatSelection))
                lstChordNotes.Items.Add(NoteFromNumber(tonica + 10, SharpFlatSelection))

            Case 6 '7
                lstChordNotes.Items.Add(NoteFromNumber(tonica, SharpFlatSelection))
                lstChordNotes.Items.Add(NoteFromNumber(tonica + 4, SharpFlatSelection))
                lstChordNotes.Items.Add(NoteFromNumber(tonica + 7, SharpFlatSelection))
                lstChordNotes.Items.Add(NoteFromNumber(tonica + 10, SharpFlatSelection))

            Case 7 'm7b5
                lstChordNotes.Items.Add(NoteFromNumber(tonica, SharpFlatSelection))
                lstChordNotes.Items.Add(NoteFromNumber(tonica + 3, SharpFlatSelection))
                lstChordNotes.Items.Add(NoteFromNumber(tonica + 6, SharpFlatSelection))
                lstChordNotes.Items.Add(NoteFromNumber(tonica + 10, SharpFlatSelection))
        End Select

    End Sub

    ''' <summary>
    ''' A new root changes every note, so both lists are rebuilt using the current chord and scale
    ''' indexes. This handler also runs when the option handlers restore the root selection.
    ''' </summary>
    Private Sub lstRoot_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstRoot.SelectedIndexChanged

        ComputeChord(cmbChord.SelectedIndex)
        ComputeScale(cmbScale.SelectedIndex)

    End Sub

    Private Sub txtScaleStruct_TextChanged(sender As Object, e As EventArgs) Handles txtScaleStruct.TextChanged

    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click

    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

    End Sub

    ''' <summary>
    ''' Switches note spelling to sharps. Both note lists are refreshed first, while lstRoot still
    ''' holds its old selection, and then the twelve root labels are rebuilt with the new spelling.
    ''' </summary>
    Private Sub optSharp_CheckedChanged(sender As Object, e As EventArgs) Handles optSharp.CheckedChanged

        SharpFlatSelection = True

        ComputeChord(cmbChord.SelectedIndex)
        ComputeScale(cmbScale.SelectedIndex)

        ' The index is saved before Clear because clearing the items drops the current selection.
        Dim tonica As Integer = lstRoot.SelectedIndex

        lstRoot.Items.Clear()
        ' The numbers 0 to 11 map one to one onto list positions. The saved index therefore still
        ' names the same pitch after relabelling; only its spelling changes.
        For t As Integer = 0 To 11
            lstRoot.Items.Add(NoteFromNumber(t, SharpFlatSelection))
        Next

        ' When the saved index is a real entry, restoring it raises lstRoot_SelectedIndexChanged,
        ' which recomputes both note lists a second time.
        lstRoot.SelectedIndex = tonica

    End Sub

    ''' <summary>
    ''' Follows the same steps as optSharp_CheckedChanged, with the flag set to False so that
    ''' NoteFromNumber gives flat names. Keep the two handlers alike when editing either one.
    ''' </summary>
    Private Sub optFlat_CheckedChanged(sender As Object, e As EventArgs) Handles optFlat.CheckedChanged

        SharpFlatSelection = False

        ComputeChord(cmbChord.SelectedIndex)
        ComputeScale(cmbScale.SelectedIndex)

        Dim tonica As Integer = lstRoot.SelectedIndex

        lstRoot.Items.Clear()
        For t As Integer = 0 To 11
            lstRoot.Items.Add(NoteFromNumber(t, SharpFlatSelection))
        Next

        lstRoot.SelectedIndex = tonica

    End Sub

End Class
