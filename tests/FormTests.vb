' The forms share Module1's spelling choice, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's own default form instances, as its start and its handlers join them.
''' </summary>
Public Class FormTests
    Implements IDisposable

    ''' <summary>
    ''' The program's default frmMain instance, the one its handlers update, so tests read results
    ''' where the program writes them.
    ''' </summary>
    Private ReadOnly main As frmMain

    Public Sub New()
        main = Forms.frmMain
        main.Show()
    End Sub

    ''' <summary>
    ''' Closing ends the default instance, so the next test's Forms.frmMain is a fresh form.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        main.Close()
    End Sub

    ''' <summary>
    ''' Joins the list's items with single spaces, e.g. C, E, G gives "C E G"; every item must be a
    ''' String or Cast throws.
    ''' </summary>
    Private Shared Function Notes(list As ListBox) As String
        Return String.Join(" ", list.Items.Cast(Of String)())
    End Function

    <Fact>
    Public Sub StartShowsCMajorChordAndScale()
        Assert.Equal("C", main.lstRoot.Text)
        Assert.Equal("M (Maj)", main.cmbChord.Text)
        Assert.Equal("[Diat I] modo ionico (scala maggiore)", main.cmbScale.Text)
        Assert.Equal("C E G", Notes(main.lstChordNotes))
        Assert.Equal("C D E F G A B C", Notes(main.lstScaleNotes))
        Assert.Equal("2T-3S (0-4-7)", main.txtChordStruct.Text)
        Assert.Equal("T-T-S-T-T-T-S (0-2-4-5-7-9-11-12)", main.txtScaleStruct.Text)
    End Sub

    <Fact>
    Public Sub PickingARootRecomputesBothLists()
        ' The root list runs chromatically from C, so index 2 is D.
        main.lstRoot.SelectedIndex = 2
        Assert.Equal("D F# A", Notes(main.lstChordNotes))
        Assert.Equal("D E F# G A B C# D", Notes(main.lstScaleNotes))
    End Sub

    <Fact>
    Public Sub PickingAChordShowsItsStructureAndNotesFromTheRoot()
        main.lstRoot.SelectedIndex = 9
        ' With root index 9 (A), chord index 5's intervals 0-3-7-10 give A C E G.
        main.cmbChord.SelectedIndex = 5
        Assert.Equal("3S-2T-3S (0-3-7-10)", main.txtChordStruct.Text)
        Assert.Equal("A C E G", Notes(main.lstChordNotes))
    End Sub

    <Fact>
    Public Sub PickingAScaleShowsItsStructureAndNotesFromTheRoot()
        main.lstRoot.SelectedIndex = 9
        ' Scale intervals 0-2-3-5-7-8-11-12 from A give A B C D E F G# A.
        main.cmbScale.SelectedIndex = 7
        Assert.Equal("T-S-T-T-S-3S-S (0-2-3-5-7-8-11-12)", main.txtScaleStruct.Text)
        Assert.Equal("A B C D E F G# A", Notes(main.lstScaleNotes))
    End Sub

    <Fact>
    Public Sub FlatOptionRespellsAllListsAndSharpTurnsThemBack()
        main.lstRoot.SelectedIndex = 3
        ' Index 3 stays selected across the respelling, so the root reads Eb, then D# again.
        main.optFlat.Checked = True
        Assert.Equal("C Db D Eb E F Gb G Ab A Bb B", Notes(main.lstRoot))
        Assert.Equal("Eb", main.lstRoot.Text)
        Assert.Equal("Eb G Bb", Notes(main.lstChordNotes))
        Assert.Equal("Eb F G Ab Bb C D Eb", Notes(main.lstScaleNotes))
        main.optSharp.Checked = True
        Assert.Equal("D#", main.lstRoot.Text)
        Assert.Equal("D# G A#", Notes(main.lstChordNotes))
    End Sub

    <Fact>
    Public Sub CustomChordListsItsIntervalsFromTheRoot()
        main.lstRoot.SelectedIndex = 2
        ' Choosing index 0 leads to the custom chord dialog, which the test then fills through its
        ' default instance.
        main.cmbChord.SelectedIndex = 0
        Dim dialog As frmCustomChord = Forms.frmCustomChord
        dialog.cmbInt1.SelectedItem = "4"
        dialog.cmbInt2.SelectedItem = "7"
        ' Semitones 4, 7 and 11 above D give F#, A and C#.
        dialog.cmbInt3.SelectedItem = "11"
        dialog.cmdOk.PerformClick()
        Assert.Equal("D F# A C#", Notes(main.lstChordNotes))
        Assert.False(dialog.Visible)
    End Sub

    <Fact>
    Public Sub CustomChordOkWithFirstIntervalEmptyKeepsTheChordNotes()
        main.cmbChord.SelectedIndex = 0
        main.cmbChord.SelectedIndex = 4
        Forms.frmCustomChord.cmdOk.PerformClick()
        Assert.Equal("C E G B", Notes(main.lstChordNotes))
    End Sub

End Class
