''' <summary>
''' Lets the user pick a location code and a cell on that location's map image, then writes the cell
''' and code back to rows 0–2 of Form1.dgGeneral. Load reads the code from the grid and clamps it to
''' 1–129. UpdateImage swaps the bitmap, then BuildVariables recomputes the cell grid from
''' Form1.offsetArray and places the marker label. Panel clicks and buttons change glbX, glbY and
''' locationCode, and only btnUpdate commits them. Y is kept with 0 at the bottom row, while the
''' label is placed from the top.
''' </summary>
Public Class frmLocMaps
    Dim sectionX, sectionY As Double
    Dim sections, locationCode, offset, glbX, glbY As Integer

    Private Sub frmLocMaps_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An empty location cell falls back to code 29.
        If (String.IsNullOrEmpty(Form1.dgGeneral.Rows(2).Cells(1).Value) = True) Then
            locationCode = 29
        Else : locationCode = CInt(Form1.dgGeneral.Rows(2).Cells(1).Value)
        End If
        If locationCode < 1 Then
            locationCode = 1
        ElseIf locationCode > 129 Then
            locationCode = 129
        End If
        UpdateImage()
    End Sub
    Private Sub BuildVariables()
        tbLocCode.Text = locationCode
        tbLocName.Text = Form1.locArray(locationCode - 1)
        ' The panel is sized from the loc029 resource for every code, so every map shares that
        ' pixel area.
        pnlMap.Width = My.Resources.loc029.Width
        pnlMap.Height = My.Resources.loc029.Height
        sections = Form1.offsetArray(locationCode - 1, 0)
        offset = Form1.offsetArray(locationCode - 1, 1)
        ' The map is split into sections by sections cells; for example, a 400 px width with 8
        ' sections gives 50 px per cell.
        sectionX = (pnlMap.Width / sections)
        sectionY = (pnlMap.Height / sections)
        lblLoc.Width = Math.Floor(sectionX)
        lblLoc.Height = Math.Floor(sectionY)
        lblLoc.Left = 0 : lblLoc.Top = 0

        ' The navigation box is shown only for codes 1–24 and 89–112, the ranges the arrow buttons
        ' act on.
        If (locationCode < 113 And locationCode > 88) Or locationCode < 25 Then
            gbNavigation.Visible = True
        Else : gbNavigation.Visible = False
        End If
        ' Saved coordinates are only reused when this is the location already in the grid; any
        ' other location, or an empty cell, starts the box at (0,0).
        If Not String.IsNullOrEmpty(Form1.dgGeneral.Rows(2).Cells(1).Value) AndAlso locationCode = Form1.dgGeneral.Rows(2).Cells(1).Value Then
            MovePositionBox(Form1.dgGeneral.Rows(0).Cells(1).Value, Form1.dgGeneral.Rows(1).Cells(1).Value)
        Else
            MovePositionBox()
        End If
    End Sub
    Private Sub MovePositionBox(Optional ByVal x As Integer = 0, Optional ByVal y As Integer = 0)
        If (x < 0) Then
            x = 0
        ElseIf (x > (sections - 1)) Then
            x = sections - 1
        End If
        If (y < 0) Then
            y = 0
        ElseIf (y > (sections - 1)) Then
            y = sections - 1
        End If
        glbX = x : glbY = y
        lblLoc.Left = CInt(sectionX * x) + offset
        ' The stored y counts up from the bottom, so it is flipped to a top-based row; with 8
        ' sections, y=0 lands on row 7.
        lblLoc.Top = CInt(sectionY * Math.Abs(y - (sections - 1))) + offset
        tbLocCode.Text = CStr(locationCode) & " (" & CStr(glbX) & "," & CStr(glbY) & ")"
    End Sub
    Private Sub pnlMap_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlMap.MouseDown
        Dim xPos = 0, yPos = 0, px = e.X, py = e.Y
        'PX is location on Panel for X; PY is location on Panel for Y; sectionX is width of 1 sectionof each X; sectionY is width of 1 sectionof each Y; XPOS the section of panel selected; YPOS the section of panel selected
        While (px > ((sectionX * xPos) + offset))
            xPos += 1
        End While
        While (py > ((sectionY * yPos) + offset))
            yPos += 1
        End While
        xPos -= 1 : yPos -= 1
        ' Clicks in the offset margin or past the last cell are pulled back into 0..sections-1.
        If xPos < 0 Then xPos = 0
        If yPos < 0 Then yPos = 0
        If xPos > (sections - 1) Then xPos = sections - 1
        If yPos > (sections - 1) Then yPos = sections - 1

        lblLoc.Visible = False
        lblLoc.Left = CInt(sectionX * xPos) + offset
        lblLoc.Top = CInt(sectionY * yPos) + offset
        lblLoc.Visible = True
        ' Converts the top-based row to the bottom-based y used for display, storage and
        ' MovePositionBox.
        yPos = Math.Abs(yPos - (sections - 1))
        tbLocCode.Text = CStr(locationCode) & " (" & CStr(xPos) & "," & CStr(yPos) & ")"
        glbX = xPos : glbY = yPos
    End Sub
    Private Sub UpdateImage()
        ' The resource name is "loc" plus the code padded to three digits, so 7 loads loc007.
        pnlMap.BackgroundImage = CType(My.Resources.ResourceManager.GetObject("loc" + Convert.ToString(locationCode).PadLeft(3, "0"c)), System.Drawing.Bitmap)
        BuildVariables()
    End Sub
    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        locationCode -= 1
        ' Going back from code 1 wraps to the length of locArray, while Next wraps from 129 to 1.
        If locationCode < 1 Then locationCode = Form1.locArray.Length
        tbLocCode.Text = locationCode : tbLocName.Text = Form1.locArray(locationCode - 1)
        UpdateImage()
    End Sub
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        locationCode += 1
        If locationCode > 129 Then locationCode = 1
        tbLocCode.Text = locationCode : tbLocName.Text = Form1.locArray(locationCode - 1)
        UpdateImage()
    End Sub
    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click
        ' Up and Down step by one code, and Left and Right step by four, each staying inside 1–24
        ' or 89–112.
        If (locationCode > 1 And locationCode < 25) Or (locationCode > 89 And locationCode < 113) Then
            locationCode -= 1
            UpdateImage()
        End If
    End Sub
    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
        If (locationCode > 0 And locationCode < 24) Or (locationCode > 88 And locationCode < 112) Then
            locationCode += 1
            UpdateImage()
        End If
    End Sub
    Private Sub btnLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeft.Click
        If (locationCode > 4 And locationCode < 25) Or (locationCode > 92 And locationCode < 113) Then
            locationCode -= 4
            UpdateImage()
        End If
    End Sub
    Private Sub btnRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRight.Click
        If (locationCode > 0 And locationCode < 21) Or (locationCode > 88 And locationCode < 109) Then
            locationCode += 4
            UpdateImage()
        End If
    End Sub
    Private Sub btnNoDice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoDice.Click
        Me.Close()
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        ' Writes x, y and code into grid rows 0, 1 and 2, which BuildVariables reads on the next
        ' open; btnNoDice closes without writing.
        Form1.dgGeneral.Rows(0).Cells(1).Value = glbX
        Form1.dgGeneral.Rows(1).Cells(1).Value = glbY
        Form1.dgGeneral.Rows(2).Cells(1).Value = locationCode
        Me.Close()
    End Sub
End Class
