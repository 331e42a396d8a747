''' <summary>
''' Builds a custom chord from up to seven ascending intervals chosen in combo boxes, then writes
''' the note names into frmMain's chord-note list. A choice in any box from cmbInt1 to cmbInt5
''' refills the next box with "&lt;vuoto&gt;" plus only the higher numbers up to 13, then resets
''' that box to "&lt;vuoto&gt;". The reset raises the next box's handler, so the boxes after it are
''' emptied in a chain. On OK, each non-empty interval is added to the root index from
''' frmMain.lstRoot and turned into a note name by NoteFromNumber with SharpFlatSelection.
''' </summary>
Public Class frmCustomChord

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOk_Click(sender As Object, e As EventArgs) Handles cmdOk.Click
        ' When interval 1 is empty, the cascade has left every later box empty too, so the main
        ' list keeps its previous contents. Each interval counts from the root chosen in frmMain.
        Dim tonica As Integer = frmMain.lstRoot.SelectedIndex
        ' The list is cleared only inside this block, so the root-relative notes for intervals 0
        ' and 1 become its first two entries and the later boxes only append.
        If cmbInt1.Text <> "<vuoto>" Then
            frmMain.lstChordNotes.Items.Clear()
            ' Example: with root index 2 and interval "7", NoteFromNumber receives 9. Sums above
            ' 11 are passed on as they are, so any wrapping is left to NoteFromNumber.
            frmMain.lstChordNotes.Items.Add(NoteFromNumber(tonica + CInt(cmbInt0.Text), SharpFlatSelection))
            frmMain.lstChordNotes.Items.Add(NoteFromNumber(tonica + CInt(cmbInt1.Text), SharpFlatSelection))
        End If
        ' Because of the cascade, a box holds a number only if every box before it does, so the
        ' notes are appended in ascending interval order.
        If cmbInt2.Text <> "<vuoto>" Then frmMain.lstChordNotes.Items.Add(NoteFromNumber(tonica + CInt(cmbInt2.Text), SharpFlatSelection))
        If cmbInt3.Text <> "<vuoto>" Then frmMain.lstChordNotes.Items.Add(NoteFromNumber(tonica + CInt(cmbInt3.Text), SharpFlatSelection))
        If cmbInt4.Text <> "<vuoto>" Then frmMain.lstChordNotes.Items.Add(NoteFromNumber(tonica + CInt(cmbInt4.Text), SharpFlatSelection))
        If cmbInt5.Text <> "<vuoto>" Then frmMain.lstChordNotes.Items.Add(NoteFromNumber(tonica + CInt(cmbInt5.Text), SharpFlatSelection))
        If cmbInt6.Text <> "<vuoto>" Then frmMain.lstChordNotes.Items.Add(NoteFromNumber(tonica + CInt(cmbInt6.Text), SharpFlatSelection))
        Me.Close()
    End Sub

    Private Sub frmCustomChord_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Setting each index raises SelectedIndexChanged when the index actually changes, which
        ' lets the chain fill cmbInt2 to cmbInt6 before the user touches anything.
        cmbInt0.SelectedIndex = 0
        cmbInt1.SelectedIndex = 0
        cmbInt2.SelectedIndex = 0
        cmbInt3.SelectedIndex = 0
        cmbInt4.SelectedIndex = 0
        cmbInt5.SelectedIndex = 0
        cmbInt6.SelectedIndex = 0
    End Sub

    Private Sub cmbInt1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbInt1.SelectedIndexChanged
        If cmbInt1.Text <> "<vuoto>" Then
            cmbInt2.Items.Clear()
            cmbInt2.Items.Add("<vuoto>")
            ' The loop bound converts the string implicitly. Picking "4" fills cmbInt2 with
            ' "<vuoto>" and "5" to "13". Picking "13" leaves only "<vuoto>", because a loop from
            ' 14 to 13 runs zero times.
            For n As Integer = cmbInt1.Text + 1 To 13
                cmbInt2.Items.Add(CStr(n))
            Next
            ' Resetting to "<vuoto>" raises cmbInt2's handler, which empties cmbInt3 and so on, so
            ' any change here discards every later pick.
            cmbInt2.SelectedIndex = 0
        Else
            cmbInt2.Items.Clear()
            cmbInt2.Items.Add("<vuoto>")
            cmbInt2.SelectedIndex = 0
        End If
    End Sub

    Private Sub cmbInt2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbInt2.SelectedIndexChanged
        If cmbInt2.Text <> "<vuoto>" Then
            cmbInt3.Items.Clear()
            cmbInt3.Items.Add("<vuoto>")
            For n As Integer = cmbInt2.Text + 1 To 13
                cmbInt3.Items.Add(CStr(n))
            Next
            cmbInt3.SelectedIndex = 0
        Else
            cmbInt3.Items.Clear()
            cmbInt3.Items.Add("<vuoto>")
            cmbInt3.SelectedIndex = 0
        End If
    End Sub

    Private Sub cmbInt3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbInt3.SelectedIndexChanged
        If cmbInt3.Text <> "<vuoto>" Then
            cmbInt4.Items.Clear()
            cmbInt4.Items.Add("<vuoto>")
            For n As Integer = cmbInt3.Text + 1 To 13
                cmbInt4.Items.Add(CStr(n))
            Next
            cmbInt4.SelectedIndex = 0
        Else
            cmbInt4.Items.Clear()
            cmbInt4.Items.Add("<vuoto>")
            cmbInt4.SelectedIndex = 0
        End If
    End Sub

    Private Sub cmbInt4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbInt4.SelectedIndexChanged
        If cmbInt4.Text <> "<vuoto>" Then
            cmbInt5.Items.Clear()
            cmbInt5.Items.Add("<vuoto>")
            For n As Integer = cmbInt4.Text + 1 To 13
                cmbInt5.Items.Add(CStr(n))
            Next
            cmbInt5.SelectedIndex = 0
        Else
            cmbInt5.Items.Clear()
            cmbInt5.Items.Add("<vuoto>")
            cmbInt5.SelectedIndex = 0
        End If
    End Sub

    Private Sub cmbInt5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbInt5.SelectedIndexChanged
        If cmbInt5.Text <> "<vuoto>" Then
            cmbInt6.Items.Clear()
            cmbInt6.Items.Add("<vuoto>")
            ' cmbInt6 has no handler of its own, so the cascade ends at this box.
            For n As Integer = cmbInt5.Text + 1 To 13
                cmbInt6.Items.Add(CStr(n))
            Next
            cmbInt6.SelectedIndex = 0
        Else
            cmbInt6.Items.Clear()
            cmbInt6.Items.Add("<vuoto>")
            cmbInt6.SelectedIndex = 0
        End If
    End Sub
End Class
