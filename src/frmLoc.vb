Public Class frmLoc

    Private locRunningUpdate = True
    Private locDarkside = True

    Private Sub dgfrmLoc_SelectionChanged(ByVal sender As Object, _
                                          ByVal e As System.EventArgs) Handles dgfrmLoc.SelectionChanged
        'This is the code that updates the general screen
        'it is supressed while the form is being populated
        'or if we couldn't find a location it doesn't try to update
        'the general screen
        If locRunningUpdate Or dgfrmLoc.SelectedCells.Count = 0 Then Exit Sub
        Dim tmploc As Integer
        ' Cells map to 1-based location numbers row by row, ten per row: row 2, column 3 gives 24.
        tmploc = dgfrmLoc.SelectedCells.Item(0).RowIndex * 10 + _
                 dgfrmLoc.SelectedCells.Item(0).ColumnIndex + 1
        ' Cells past the last location (130 and up on Darkside, 86 and up in the Clouds) leave the
        ' general screen unchanged.
        If (locDarkside And tmploc > 129) Or (Not locDarkside And tmploc > 85) _
          Then Exit Sub
        Form1.dgGeneral.Rows(2).Cells(1).Value = tmploc
    End Sub

    Private Sub frmLoc_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Locations (Darkside)"
        If Form1.rbCloud.Checked = True Then
            Me.Text = "Locations (Clouds)"
            locDarkside = False
        End If
        ' Adding rows and setting CurrentCell both raise SelectionChanged, so writing back stays
        ' off until loading ends.
        locRunningUpdate = True
        PopulateLocForm()
        Dim locToFind As Integer = Form1.dgGeneral.Rows(2).Cells(1).Value
        If locDarkside Then
            If locToFind < 1 Or locToFind > 129 Then locToFind = 130
        Else
            If locToFind < 1 Or locToFind > 85 Then locToFind = 86
        End If
        ' This is the inverse of the selection formula, with the column first in the indexer: 24
        ' gives column 3, row 2. An out-of-range location selects a cell that is not a location.
        dgfrmLoc.CurrentCell = dgfrmLoc(Convert.ToInt16((locToFind - 1) Mod 10), Convert.ToInt16(Math.Floor((locToFind - 1) / 10)))
        locRunningUpdate = False
    End Sub

    Private Sub PopulateLocForm()
        'this function takes a pre-generated array of locations and adds them to a grid
        'the position in the array corresponds to the loc and the array was deduced from the
        'location definitions file, available at various spots online
        Dim x, maxX, thisrow, thiscol As Integer
        ' Nine rows hold 90 cells and thirteen hold 130. The location array must not be longer, or
        ' the fill runs past the last row.
        maxX = 8
        If locDarkside Then maxX = 12
        For x = 0 To maxX
            dgfrmLoc.Rows.Add()
        Next
        thisrow = 0
        thiscol = 0
        If locDarkside Then
            For x = 0 To Form1.locArray.Length - 1
                dgfrmLoc.Rows(thisrow).Cells(thiscol).Value = Form1.locArray(x)
                thiscol = thiscol + 1
                If thiscol > 9 Then
                    thisrow = thisrow + 1
                    thiscol = 0
                End If
            Next
        Else
            For x = 0 To Form1.locCArray.Length - 1
                dgfrmLoc.Rows(thisrow).Cells(thiscol).Value = Form1.locCArray(x)
                thiscol = thiscol + 1
                If thiscol > 9 Then
                    thisrow = thisrow + 1
                    thiscol = 0
                End If
            Next
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub dgfrmLoc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgfrmLoc.KeyDown
        ' Enter is consumed here so the grid does not move to the next row before the dialog
        ' closes.
        If e.KeyValue = Keys.Enter Then
            e.Handled = True
            btnClose.PerformClick()
        End If
    End Sub
End Class
