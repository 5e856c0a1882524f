''' <summary>
''' Copies chosen groups of values from one character's record to another's inside Form1.dataArray.
''' Loading fills both lists from Form1.cbChar. On Copy, BuildMainOffset reads the number in
''' brackets from each selected entry into offsetFrom and offsetTo. CopyVals then copies bytes at
''' fixed positions from those base offsets for each checked group, so BuildMainOffset must run
''' first.
''' </summary>
Public Class frmCopy
    Dim offsetFrom As Integer
    Dim offsetTo As Integer

    Private Sub frmCopy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer = 0
        tbStatus.Text = ""
        cbAccs.Checked = True
        cbArmor.Checked = True
        cbMisc.Checked = True
        cbResist.Checked = True
        cbSkills.Checked = True
        cbStats.Checked = True
        cbWeapons.Checked = True

        ' i is still 0 here, so each loop keeps removing the first item until the list is empty.
        While i < cbFrom.Items.Count
            cbFrom.Items.RemoveAt(0)
        End While
        While i < cbTo.Items.Count
            cbTo.Items.RemoveAt(0)
        End While
        For i = 0 To Form1.cbChar.Items.Count - 1
            cbFrom.Items.Add(Form1.cbChar.Items(i))
            cbTo.Items.Add(Form1.cbChar.Items(i))
        Next
        If cbFrom.Items.Count > 0 Then cbFrom.SelectedIndex = 0
        ' Selecting the second entry makes the source and target differ whenever there are at
        ' least two characters.
        If cbTo.Items.Count > 1 Then
            cbTo.SelectedIndex = 1
        Else
            cbTo.SelectedIndex = 0
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub BuildMainOffset()
        Dim string_from As String = cbFrom.SelectedItem
        Dim string_to As String = cbTo.SelectedItem
        Dim i As Integer
        'add 1 to avoid including the [
        i = string_from.LastIndexOf("[") + 1
        Dim j As Integer = string_from.LastIndexOf("]")
        ' For an entry ending in "[1234]", i points just past "[" and j at "]", so the substring
        ' is "1234"; LastIndexOf uses the last bracket pair.
        string_from = string_from.Substring(i, j - i)
        i = string_to.LastIndexOf("[") + 1
        j = string_to.LastIndexOf("]")
        string_to = string_to.Substring(i, j - i)

        offsetFrom = Convert.ToInt32(string_from)
        offsetTo = Convert.ToInt32(string_to)
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Dim done As Integer = 0
        BuildMainOffset()

        ' Equal base offsets mean the same record, so nothing is copied.
        If offsetFrom = offsetTo Then
            tbStatus.Text = "It is unnecessary to copy a character onto itself."
            Return
        End If

        'COPY STATS
        If cbStats.Checked Then
            ' Eight 2-byte values sit back to back from base+20; step 0 below re-copies the single
            ' byte at base+38.
            CopyVals(20, 8, 2, 2)
            CopyVals(38, 1, 1, 0)
            done += 1
        End If

        If cbSkills.Checked Then
            CopyVals(39, 18, 1, 1)
            done += 1
        End If

        If cbResist.Checked Then
            CopyVals(311, 6, 2, 2)
            done += 1
        End If

        If cbWeapons.Checked Then
            ' Nine 3-byte entries spaced 4 apart, so the fourth byte of each entry stays
            ' unchanged.
            CopyVals(Form1.posWeapon, 9, 3, 4)
            done += 1
        End If

        If cbArmor.Checked Then
            CopyVals(Form1.posArmor, 9, 3, 4)
            done += 1
        End If

        If cbAccs.Checked Then
            CopyVals(Form1.posAcc, 9, 3, 4)
            done += 1
        End If

        If cbMisc.Checked Then
            CopyVals(Form1.posMisc, 9, 3, 4)
            done += 1
        End If

        ' done stays 0 only when no group box is checked.
        If done > 0 Then
            tbStatus.Text = "Character copied: " & cbFrom.SelectedItem & " >> " & cbTo.SelectedItem
        Else
            tbStatus.Text = "wtf?"
        End If
    End Sub

    Private Sub CopyVals(ByVal main_offset As Integer, ByVal valsToRead As Integer, ByVal bytesPerValue As Integer, ByVal itemStep As Integer)
        'ok so bytesPerValue isn't quite itemStep.  It could go
        ' value1, value1, value2, value2, value3, value3 for extra arrays.
        valsToRead -= 1
        bytesPerValue -= 1
        For index As Integer = 0 To valsToRead
            For index2 As Integer = 0 To bytesPerValue
                ' With main_offset 100, itemStep 4, index 2 and index2 1, this copies byte
                ' base+109.
                Form1.dataArray(offsetTo + main_offset + (index * itemStep) + index2) = Form1.dataArray(offsetFrom + main_offset + (index * itemStep) + index2)
            Next
        Next
    End Sub
End Class
