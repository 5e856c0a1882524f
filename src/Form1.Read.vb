Imports System.text
Imports System.Environment
Imports System.Windows

Imports System.Windows.Forms.VisualStyles
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridViewCheckBoxColumn6 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents btnCopyChar As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnAbout As System.Windows.Forms.Button
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents btnLocMap As System.Windows.Forms.Button
    Friend WithEvents btnReRead As System.Windows.Forms.Button
    Friend WithEvents gbWorld As System.Windows.Forms.GroupBox
    Friend WithEvents rbDark As System.Windows.Forms.RadioButton
    Friend WithEvents rbCloud As System.Windows.Forms.RadioButton


    'Connect to a save file
    Private Sub btnConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnect.Click

        'Basic handling for possible commit required - otherwise follow through with a regular load
        If connected = True Then
            Dim result As DialogResult
            result = MessageBox.Show("You are currently connected to a save file - " _
            & "would you like to commit the current file?", "Already connected", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

            If result = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            ElseIf result = Windows.Forms.DialogResult.Yes Then
                ' Commit runs before the current data is replaced, so changes to the open file are
                ' written first.
                Me.btnCommit.PerformClick()
            End If
        End If

        'Connected set to false to avoid debugging issues
        connected = False
        Me.LockForm()
        tbStatus.Text = "Please connect to a file"
        ' Saved so a later MouseLeave restores this prompt instead of an older message.
        prevMessage = tbStatus.Text

        'Two variables used for different application purposes
        OpenFileDialog1.FileName = ""
        file_name = ""

        'Open selection for user to select a binary file to work from (develop for debug purposes)
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            file_name = OpenFileDialog1.FileName

            'If file is non-existant, return an error
            If String.IsNullOrEmpty(file_name) Then
                tbStatus.Text = "Unknown file error"
                Exit Sub

            Else
                ' runningUpdate stays True while the file is loaded so the grid fills do not
                ' trigger write-back handlers such as dgGeneral_CellValueChanged.
                runningUpdate = True
                ReadSaveFile(file_name)
                runningUpdate = False
            End If
        End If

    End Sub


    'Lock all valid program forms
    Private Sub LockForm()

        'Disabling all forms relevant to the file at hand (inapplicable)
        Me.btnCommit.Enabled = False
        Me.chkAuto.Enabled = False
        Me.cbChar.Enabled = False
        Me.tbNewName.Enabled = False
        Me.btnClear.Enabled = False
        Me.TabControl1.Enabled = False
        Me.GroupBox1.Enabled = False
        Me.btnLoc.Enabled = False
        Me.btnCopyChar.Enabled = False
        Me.btnReRead.Enabled = False
        Me.btnLocMap.Enabled = False
        Me.gbWorld.Enabled = False

        'Additional Forms
        frmCopy.Close()
        frmLoc.Close()
        frmLocMaps.Close()

        tbStatus.Text = "Please connect to a save file."

    End Sub


    'Unlock all Form objects/controls for user editing
    Private Sub UnlockForm()

        'Enabling all on-screen forms and child controls
        Me.btnCommit.Enabled = True
        Me.chkAuto.Enabled = True
        Me.cbChar.Enabled = True
        Me.tbNewName.Enabled = True
        Me.btnClear.Enabled = True
        Me.TabControl1.Enabled = True
        Me.GroupBox1.Enabled = True
        Me.btnLoc.Enabled = True
        Me.btnCopyChar.Enabled = True
        Me.btnReRead.Enabled = True
        Me.btnLocMap.Enabled = True
        Me.gbWorld.Enabled = True

    End Sub


    'Read contents of save file and load into data array for processing
    Private Sub ReadSaveFile(ByVal file_name As String, Optional ByVal current_index As Integer = 0)

        'Defining additional variables
        Dim data_file As System.IO.FileStream
        Dim data_reader As System.IO.BinaryReader

        'Reading the save file contents into the array
        Try
            'Confirm the file exists - on X360 not necessary due to main menu screen for save files
            If Not System.IO.File.Exists(file_name) Then
                tbStatus.Text = "File does not exist: " + file_name
                Exit Sub
            End If

            'Read the data into an array for later saving (assuming a successful load)
            data_file = New System.IO.FileStream(file_name, IO.FileMode.Open, IO.FileAccess.Read)
            data_reader = New System.IO.BinaryReader(data_file)
            ' The whole file is held in dataArray; all reads and edits work on this copy rather
            ' than on the file.
            dataArray = data_reader.ReadBytes(CInt(data_reader.BaseStream.Length()))
            ' The party and the General rows are read at fixed offsets, the last of them the 4 bytes
            ' of Gems (bank), so a shorter file is refused here.
            If dataArray.Length < dgGeneral.Rows(8).Cells(3).Value + 4 Then Throw New IO.InvalidDataException("The file is too short to be a save file.")
            tbStatus.Text = "Connected to file: " + file_name

            connected = True

            'Save the contents of this message as it possibly might not get overwritten before
            'something fails (e.g. saving flat file 2 when flat file 1 isn't there when testing)
            prevMessage = tbStatus.Text

        Catch ex As Exception

            'If an exception occurs, lock form modifications again and report error to the user
            connected = False
            Me.LockForm()
            tbStatus.Text = "Error reading file:" & vbNewLine & ex.Message & vbNewLine & _
            "Please connect to a save file."
            prevMessage = tbStatus.Text

        End Try

        'Temp binary Reader
        Try
            data_reader.Close()
            data_file.Close()
        Catch ex As Exception
            'Not important if this fails as no data to write
        End Try

        ' The grids are only filled after the form is unlocked and the whole file has been read
        ' successfully.
        If connected Then
            Me.UnlockForm()

            'Immediately list character names in the drop-down list after loading the contents
            ReadChars(current_index)

            'Build dialogue options + names, unless ReadChars found no characters and locked the form
            If connected Then ReadGeneral()
        End If

    End Sub


    'Initialize Form - load default values
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lblVersion.Text = version
        Me.LockForm()

        'Initializing zeroByteArray that is used for cleaning up strings 
        Dim index As Integer
        ' Ten entries match the 10-byte name field of each character slot.
        For index = 0 To 9
            zeroByteArray(index) = zeroByte
        Next

        'Flag for ensuring no updates occur elsewhere before completion
        runningUpdate = True

        'Build locations data array early
        PopulateLocArray()

        'Dynamically build form based on input data (later use)
        Me.BuildForm()

        'Clear flag prior to potential new updates
        runningUpdate = False

    End Sub


    'Bit counter for the save file (using byte input and current position where 0 is leftmost - condensed version of the same function in Form2)
    Public Function BitArray(ByVal input As Byte, ByVal posFromL As Integer) As Boolean

        'Cannot have more than 8 bits per byte
        If posFromL > 7 Then
            ' Positions above 7 return False, and negative positions never match the tracker, so
            ' they also return False.
            Return False
        End If

        'Track leftmost positioning (needed because byte is increasing, making -7 less accurate)
        Dim posTracker As Integer = 0

        'Default false
        BitArray = False

        For index As Integer = 7 To 0 Step -1
            ' Bits are tested from 128 down, so posFromL 0 means the 128 bit and posFromL 3 means
            ' the 16 bit, e.g. input 24 gives True for posFromL 3 and 4.
            If input >= (2 ^ index) Then
                input -= 2 ^ index
                If posTracker = posFromL Then
                    BitArray = True
                    Exit For
                End If
            End If

            posTracker += 1
        Next
    End Function


    'Read guild membership/thief data from the save file
    Private Sub ReadMembership()

        'Read guild membership
        Dim offset As Integer
        offset = charOffset + 76
        For index As Integer = 0 To 4
            dgGuild.Rows(index).Cells(1).Value = False
            ' Each of the 5 guild bytes at charOffset + 76 to + 80 is checked only for its 16 bit
            ' (position 3 from the left); other bits are ignored.
            If BitArray(dataArray(offset + index), 3) = True Then
                dgGuild.Rows(index).Cells(1).Value = True
            End If
        Next

        'Read Thief/Locksmith status
        chkTheif.Checked = False
        ' Any nonzero byte at charOffset + 65 counts as the thief flag.
        If dataArray(charOffset + 65) <> zeroByte Then
            chkTheif.Checked = True
        End If
    End Sub


    'Read character resistances from the save file
    Private Sub ReadResist()

        'Read Resistances
        Dim offset As Integer
        offset = charOffset + 311

        Dim result As Integer
        For index As Integer = 0 To 5
            ' Six Int16 values at charOffset + 311 to + 322, two bytes each.
            result = System.BitConverter.ToInt16(dataArray, offset + (index * 2))
            dgResist.Rows(index).Cells(1).Value = result
        Next

    End Sub


    'Read character stats from the save file
    Private Sub ReadStats()

        'Read stats
        Dim offset As Integer
        offset = charOffset + 20

        For index As Integer = 0 To 6
            ' The seven stats are one byte each at every other byte, charOffset + 20, + 22 up to +
            ' 32; the bytes between are not read.
            dgStats.Rows(index).Cells(1).Value = dataArray(offset + (index * 2))
        Next

        'Read Hitpoints
        dgStats.Rows(7).Cells(1).Value = System.BitConverter.ToInt16(dataArray, offset + 15)

        'Read SP
        dgStats.Rows(8).Cells(1).Value = dataArray(offset + 18)
    End Sub


    'Read character condition data from the save file
    Private Sub ReadCondition()

        'Read conditions
        Dim offset As Integer
        offset = charOffset + 335
        For index As Integer = 0 To 3
            dgConditions.Rows(index).Cells(1).Value = False
            ' Four condition bytes at charOffset + 335 to + 338; any nonzero value counts as set.
            If dataArray(offset + index) <> zeroByte Then
                dgConditions.Rows(index).Cells(1).Value = True
            End If
        Next

    End Sub


    'Read magical character conditions from the save file
    Private Sub ReadConditionExt()

        'Read spell status conditions
        Dim offset As Integer
        offset = charOffset + 323
        For index As Integer = 0 To 11
            ' Twelve raw bytes at charOffset + 323 to + 334, shown as numbers rather than flags.
            dgConditionsExt.Rows(index).Cells(1).Value = dataArray(offset + index)
        Next

    End Sub


    'Read skill data for the character
    Private Sub ReadSkills()

        'Read skills
        Dim offset As Integer
        offset = charOffset + 39
        For index As Integer = 0 To 17
            dgSkill.Rows(index).Cells(1).Value = False
            ' Eighteen skill bytes at charOffset + 39 to + 56; any nonzero value counts as known.
            If dataArray(offset + index) <> zeroByte Then
                dgSkill.Rows(index).Cells(1).Value = True
            End If
        Next

    End Sub


    'Read character health and sp from the save file
    Private Sub ReadHP()

        'HP and SP
        Dim offset As Integer
        offset = charOffset + 342

        ' Two Int16 values at charOffset + 342 and + 344.
        tbHP.Text = System.BitConverter.ToInt16(dataArray, offset)
        tbSP.Text = System.BitConverter.ToInt16(dataArray, offset + 2)

    End Sub


    'Read character miscellaneous combat data from the save file
    Private Sub ReadMisc()

        Dim offset As Integer = charOffset + posMisc
        Dim localComboCell As DataGridViewComboBoxCell
        Dim localComboCol As DataGridViewComboBoxColumn
        Dim result As Byte
        'Cells x y (where x=2 and y is the actual value; x=3 has a bit offset of 128 and y=4 has a bit offset of 64)
        For index As Integer = 0 To 8

            'Resetting all cells for update (defaults to first value and checkboxes are set to false)
            dgMisc.Rows(index).Cells(2).Value = Nothing
            dgMisc.Rows(index).Cells(3).Value = False
            dgMisc.Rows(index).Cells(4).Value = False

            For index2 As Integer = 0 To 1

                'Setting object values to the current cell/column we're working with - putting values to default of 0 in each cell we're working with here
                localComboCell = CType(dgMisc.Rows(index).Cells(index2), DataGridViewComboBoxCell)
                localComboCol = CType(dgMisc.Columns(index2), DataGridViewComboBoxColumn)
                localComboCell.Value = localComboCol.Items(0)

                'Reset result to byte value we're working with
                result = dataArray(offset + (index * 4) + index2)

                'If value is not zero, lookup value from the Items column and provide this to the result value Ex: value 3 -> "Elder Wand"
                If result <> zeroByte Then
                    localComboCell.Value = localComboCol.Items(result)
                End If

            Next

            'Reset result to byte value we're working with
            result = dataArray(offset + (index * 4) + 2)

            'If current result is >= 128, mark the first checkbox ("checked") and 128 from the result value
            If result >= 128 Then
                dgMisc.Rows(index).Cells(3).Value = True
                ' After removing both flag bits the remainder is 0 to 63, e.g. 197 sets both
                ' checkboxes and leaves 5.
                result = result - 128
            End If

            'If current result is >= 64, mark the second checkbox ("charmed") and 64 from the result value
            If result >= 64 Then
                dgMisc.Rows(index).Cells(4).Value = True
                result = result - 64
            End If

            'Final "result" integer should be something between 0 and 64 - setting this value in "attacks"
            dgMisc.Rows(index).Cells(2).Value = result

        Next

    End Sub

    'Read character character and monster access data from the save file
    Private Sub ReadAccess()

        Dim offset As Integer = charOffset + posAcc
        Dim localComboCell As DataGridViewComboBoxCell
        Dim localComboCol As DataGridViewComboBoxColumn
        Dim result As Byte
        'Cells x y (where x=2 and y is the actual value; x=3 has a bit offset of 128 and y=4 has a bit offset of 64)
        For index As Integer = 0 To 8

            'Resetting all cells for update (defaults to first value and checkboxes are set to false)
            For index2 As Integer = 0 To 1

                'Set checkbox to false
                dgAcces.Rows(index).Cells(index2 + 2).Value = False

                'Setting object values to the current cell/column we're working with - putting values to default of 0 in each cell we're working with here
                localComboCell = CType(dgAcces.Rows(index).Cells(index2), DataGridViewComboBoxCell)
                localComboCol = CType(dgAcces.Columns(index2), DataGridViewComboBoxColumn)
                localComboCell.Value = localComboCol.Items(0)

                'Reset result to byte value we're working with in reverse order due to "Name" tagged onto access and first column being the actual number
                result = dataArray(offset + (index * 4) + System.Math.Abs(index2 - 1))

                'If value is not zero, lookup value from the Items column and provide this to the result value Ex: value 3 -> "Elder Wand"
                If result <> zeroByte Then
                    localComboCell.Value = localComboCol.Items(result)
                End If

            Next

            'Reset result to byte value we're working with
            result = dataArray(offset + (index * 4) + 2)

            'If current result is >= 128, mark the first checkbox ("checked") and 128 from the result value
            If result >= 128 Then
                dgAcces.Rows(index).Cells(2).Value = True
                result = result - 128
            End If

            'If current result is >= 64, mark the second checkbox ("charmed")
            If result >= 64 Then
                ' Only the two flag bits of byte 2 are shown here; its low 6 bits are not
                ' displayed.
                dgAcces.Rows(index).Cells(3).Value = True
            End If

        Next

    End Sub

    'Read character armor/shield/helmet/boots data from the save file
    Private Sub ReadArmor()

        Dim offset As Integer = charOffset + posArmor
        Dim localComboCell As DataGridViewComboBoxCell
        Dim localComboCol As DataGridViewComboBoxColumn
        Dim result As Byte
        'Cells x y (where x=2 and y is the actual value; x=3 has a bit offset of 128 and y=4 has a bit offset of 64)
        For index As Integer = 0 To 8

            'Resetting all cells for update (defaults to first value and checkboxes are set to false)
            For index2 As Integer = 0 To 1

                'Set checkbox to false
                dgArmor.Rows(index).Cells(index2 + 2).Value = False

                'Setting object values to the current cell/column we're working with - putting values to default of 0 in each cell we're working with here
                localComboCell = CType(dgArmor.Rows(index).Cells(index2), DataGridViewComboBoxCell)
                localComboCol = CType(dgArmor.Columns(index2), DataGridViewComboBoxColumn)
                localComboCell.Value = localComboCol.Items(0)

                'Reset result to byte value we're working with (need to reverse this as ABS function with 2 tags "Name" onto offset 3)
                result = dataArray(offset + (index * 4) + System.Math.Abs(index2 - 1))

                'If value is not zero, lookup value from the Items column and provide this to the result value Ex: value 3 -> "Elder Wand"
                If result <> zeroByte Then
                    localComboCell.Value = localComboCol.Items(result)
                End If

            Next

            'Reset result to byte value we're working with
            result = dataArray(offset + (index * 4) + 2)

            'If current result is >= 128, mark the first checkbox ("checked") and 128 from the result value
            If result >= 128 Then
                dgArmor.Rows(index).Cells(2).Value = True
                result = result - 128
            End If

            'If current result is >= 64, mark the second checkbox ("charmed")
            If result >= 64 Then
                dgArmor.Rows(index).Cells(3).Value = True
            End If

        Next

    End Sub


    'Read weapon configuration from the save file
    Private Sub ReadWeapons()

        'Read weapons - each character's weapon data starts off at posWeapon
        Dim offset As Integer
        offset = charOffset + posWeapon

        'Temp variables used for processing
        Dim posin8bit As Double
        Dim posB As Integer
        Dim resultB As Integer
        Dim localComboCell As DataGridViewComboBoxCell
        Dim CBLocalcell As DataGridViewCheckBoxCell
        Dim localComboCol As DataGridViewComboBoxColumn

        'Data in an 5-byte array for each of the character columns.
        'Byte 1: attack data (range = 0-5)
        'Byte 2-3: attack type
        'Byte 4: attack info
        'Byte 5: unused
        For index As Integer = 0 To 8

            'Resetting all cells for update (defaults to first value and checkboxes are set to false)
            For index3 As Integer = 4 To 5
                CBLocalcell = CType(dgWeapon.Rows(index).Cells(index3), DataGridViewCheckBoxCell)
                CBLocalcell.Value = False
            Next

            'Performing bitArray-style processing for the attack types
            For index2 As Integer = 1 To 3
                localComboCell = CType(dgWeapon.Rows(index).Cells(index2), DataGridViewComboBoxCell)
                localComboCol = CType(dgWeapon.Columns(index2), DataGridViewComboBoxColumn)
                localComboCell.Value = localComboCol.Items(0)

                ' A slot whose byte 1 is zero leaves all three combos at item 0 and both
                ' checkboxes cleared.
                If dataArray(offset + 1) <> 0 Then

                    '"right of byte to read" = (1.5x^2) + (-5.5x) + 5
                    'where "x" = the current offset of the value you want to read
                    '(ex: for the second byte of the attack, x = 2)
                    '"right of byte to read" can be multiplied (where x=2) by 8 to give you the number of bits to read
                    '^ so for example the byte offset of the value for reading the first byte of the attack value (where
                    'the bit offset is for pos3) would simply be [(1.5*3^2)+(-5.5*x)+5]*8, or, posInBits/8.
                    'In other words, the only piece of non-working code which we need away from these coordinates
                    'going into the actual byte array to read data is two integers. 

                    ' For index2 = 1, 2, 3 this gives 1, 0 and 2, so the three combo columns read
                    ' bytes 1, 0 and 2 of the weapon slot, in that order.
                    posin8bit = ((1.5 * (index2 ^ 2)) - (5.5 * index2) + 5)

                    'ALSO WORTH NOTING:
                    'The previous line gives you the number of bits offset of bits to read, replacing the code
                    '   "Dim other as byte = 2 ^ (7- (byteOffset - ((byteOffset + n) / 8) * 8))"
                    'you fancied up here with code that only looped 3 times instead of every bloody iteration. 
                    'I'll leave this comment here (I think it's pretty cool how this came about, i.e., the next
                    'line is what I was actually originally trying to say, not what is happening on the line above).
                    posB = CInt(posin8bit) + offset
                    resultB = dataArray(posB)

                    ' Only byte 2 carries flags: bit 128 sets Cells(4), bit 64 sets Cells(5), and
                    ' the remaining 0-63 indexes column 3's items, e.g. 197 gives both flags and
                    ' item 5.
                    If index2 = 3 Then
                        If resultB >= 128 Then
                            CBLocalcell = CType(dgWeapon.Rows(index).Cells(index2 + 1), DataGridViewCheckBoxCell)
                            CBLocalcell.Value = True
                            resultB = resultB - 128
                        End If
                        If resultB >= 64 Then
                            CBLocalcell = CType(dgWeapon.Rows(index).Cells(index2 + 2), DataGridViewCheckBoxCell)
                            CBLocalcell.Value = True
                            resultB = resultB - 64
                        End If
                    End If
                    ' The byte value is used directly as an index into the column's Items, so
                    ' every value in the slot must be below that column's item count.
                    localComboCell.Value = localComboCol.Items(resultB)
                End If

            Next

            ' Each of the 9 weapon rows sits 4 bytes after the previous one, e.g. row 2 starts at
            ' charOffset + posWeapon + 8.
            offset += 4

        Next

    End Sub


    'Read general dialogue data from the file (which it does a BITCH of a job of hiding)
    Private Sub ReadGeneral()

        'Basic way to read general data is to read each row and set the offset to cell (3), adjusting for cell(2) (byte/string/int)
        Dim result As Object
        For index As Integer = 0 To dgGeneral.Rows.Count - 1

            'Getting the "byte length" of the value in question
            result = dgGeneral.Rows(index).Cells(2).Value

            'Convert data based on byte length
            If result = 255 Then
                ' Cells(3) is an absolute file offset, not relative to charOffset, so these rows
                ' are shared by the whole party.
                dgGeneral.Rows(index).Cells(1).Value = dataArray(dgGeneral.Rows(index).Cells(3).Value)
            ElseIf result = 32767 Then
                dgGeneral.Rows(index).Cells(1).Value = System.BitConverter.ToInt16(dataArray, dgGeneral.Rows(index).Cells(3).Value)
            ElseIf result = 4294967295L Then
                dgGeneral.Rows(index).Cells(1).Value = System.BitConverter.ToUInt32(dataArray, dgGeneral.Rows(index).Cells(3).Value)
            End If
        Next


        'This additional function call looks at world/town/locations, so is an important element of a "read" function
        UpdateWorld(True)

    End Sub


    'Set the world side from the connected file's name and close a Locations window listing the other side
    Private Sub UpdateWorld(ByVal fromFile As Boolean)

        If fromFile Then
            If file_name.ToLower.IndexOf("dark") = -1 Then
                rbCloud.Checked = True
            Else
                rbDark.Checked = True
            End If
        End If

        frmLoc.Close()

    End Sub


    'List the characters found in the save file
    Private Sub ReadChars(Optional ByVal current_index As Integer = 0)

        'Clear drop-down item listing in preparation for adding the characters
        cbChar.Items.Clear()
        Dim tempStr As String
        Dim offset As Integer

        'Read every character and save details for later use
        For index As Integer = 0 To 29

            'initializing temp variables to be used in this loop
            tempStr = ""

            'Temp value to keep track of the current character
            Dim position As Integer = 0

            'Setting required byte-offset of name string start
            offset = 3585 + (index * 354)

            'Stupid non-char eliminator
            If dataArray(offset) = zeroByte Then
                Continue For
            End If

            ' Names stop at the first zero byte or after 10 characters, whichever comes first.
            Do Until dataArray(offset + position) = zeroByte OrElse position >= 10
                tempStr += Chr(dataArray(offset + position))
                position += 1
            Loop

            'Adding result to listing of characters if there's actually anything in the array
            If Not String.IsNullOrEmpty(tempStr) Then
                ' The slot offset is kept in the item text because BuildCharOffset parses it back
                ' out; the list index alone would not map to a slot, since empty slots are
                ' skipped.
                cbChar.Items.Add(tempStr + " [" + CStr(offset) + "]")
            End If

        Next

        'Select the first character in the party
        If Not cbChar.Items.Count = 0 Then

            'Flag for preventing unnecessary selected index changed event for the char combobox
            If runningUpdate Then
                runningUpdate = False
                cbChar.SelectedIndex = current_index
                runningUpdate = True
            Else
                cbChar.SelectedIndex = current_index
            End If

            BuildCharOffset()
        Else

            'Basic diagnostic code to help make the binary reader
            If file_name.ToLower.IndexOf("dark") = -1 Then
                MessageBox.Show("No characters found (invalid file?)" & vbNewLine & "You may not be trying to connect to a Darkside file...", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("No characters found (invalid file?)", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            ' With no characters the form is locked again and the caller must not treat the file
            ' as usable.
            connected = False
            Me.LockForm()
            runningUpdate = False

        End If

    End Sub

    'Button enter/exit events for the "commit" button
    Private Sub btnCommit_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCommit.MouseEnter
        ' The current status is saved so MouseLeave can restore it.
        prevMessage = tbStatus.Text
        tbStatus.Text = "<Write Changes to Save File>"
    End Sub
    Private Sub btnCommit_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnect.MouseLeave, tbNewName.MouseLeave, btnCommit.MouseLeave, btnClear.MouseLeave, chkAuto.MouseLeave, btnExit.MouseLeave, btnAbout.MouseLeave, btnReRead.MouseLeave
        ' Every listed control restores whatever message was saved on its MouseEnter.
        tbStatus.Text = prevMessage
    End Sub

    'Button enter/exit events for the "Connect to Save File" button
    Private Sub btnConnect_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnect.MouseEnter
        prevMessage = tbStatus.Text
        tbStatus.Text = "<Open Save File>"
    End Sub

    'Button enter events for the other buttons, the auto commit box and the new name box
    Private Sub btnAbout_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.MouseEnter, btnClear.MouseEnter, btnExit.MouseEnter, btnReRead.MouseEnter, chkAuto.MouseEnter, tbNewName.MouseEnter
        prevMessage = tbStatus.Text
        Select Case sender.Name
            Case "btnAbout" : tbStatus.Text = "<About This Program>"
            Case "btnClear" : tbStatus.Text = "<Clear New Name Box>"
            Case "btnExit" : tbStatus.Text = "<Exit Program>"
            Case "btnReRead" : tbStatus.Text = "<Re-read Save File>"
            Case "chkAuto" : tbStatus.Text = "<Commit Changes on Exit>"
            Case "tbNewName" : tbStatus.Text = "<Rename Selected Character>"
        End Select
    End Sub

    Private Sub cbChar_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbChar.SelectedIndexChanged

        If runningUpdate = True Then
            Exit Sub
        Else
            ' charOffset must be set before any Read call, since every one of them reads relative
            ' to it.
            Me.BuildCharOffset()
            ' runningUpdate is True while the grids are filled so value-change handlers that check
            ' it do not write the displayed values back.
            runningUpdate = True
            Me.ReadWeapons()
            Me.ReadSkills()
            Me.ReadResist()
            Me.ReadMembership()
            Me.ReadStats()
            Me.ReadCondition()
            Me.ReadConditionExt()
            Me.ReadHP()
            Me.ReadArmor()
            Me.ReadAccess()
            Me.ReadMisc()
            runningUpdate = False
            ' Clearing the rename box is harmless because its TextChanged handler exits on empty
            ' text.
            tbNewName.Text = Nothing
        End If

    End Sub

    'Function for setting the "charOffset" variable for reading the select character to memory
    Private Sub BuildCharOffset()
        Dim offsetString As String = cbChar.SelectedItem
        Dim startIndex As Integer = offsetString.LastIndexOf("[") + 1
        Dim endIndex As Integer = offsetString.LastIndexOf("]")
        ' LastIndexOf picks the final bracket pair, so a name that itself contains brackets still
        ' parses, e.g. "Crag [Hack] [3939]" gives 3939.
        offsetString = offsetString.Substring(startIndex, endIndex - startIndex)
        charOffset = Convert.ToInt32(offsetString)
    End Sub


    'Rename the currently selected character
    Private Sub tbNewName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbNewName.TextChanged

        'Basic test to see if the resultant value is empty (it will be on button press)
        If String.IsNullOrEmpty(tbNewName.Text) Then
            Exit Sub
        End If

        ' runningUpdate stays True while the list item is replaced, so the selection handler does
        ' not reload the character during the rename.
        runningUpdate = True

        'Begin processing by setting all data up until starting point of offset + 10 to 00
        Dim resultStr = tbNewName.Text
        ' All 10 name bytes are zeroed first so a shorter new name leaves no trailing characters
        ' of the old one.
        For index As Integer = 0 To 9
            dataArray(charOffset + index) = zeroByte
        Next

        'Set offset + n values to whatever is in the text string
        Dim characters() As Char = resultStr.ToCharArray()
        For index As Integer = 0 To characters.Length - 1
            ' Asc gives the ANSI code of each character, matching the Chr used when names are read
            ' in ReadChars.
            dataArray(charOffset + index) = Convert.ToByte(Asc(characters(index)))
        Next

        'Alter on-screen name in combo-drop down listing
        cbChar.Items(cbChar.SelectedIndex) = resultStr + " [" + CStr(charOffset) + "]"

        runningUpdate = False

        'So, because I can't resist...
        If tbNewName.Text.ToLower = "brannock" Then
            MessageBox.Show("'Brannock' is a great name!", "Good Name!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub


    'Reset the new name label to blank
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        'Reset flag if commit button is clicked
        runningUpdate = True
        ' The rename handler exits on empty text anyway, so clearing here never changes the save
        ' data.
        tbNewName.Text = Nothing
        runningUpdate = False

    End Sub

    'Write an edited general value back into the save data
    Private Sub dgGeneral_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgGeneral.CellValueChanged

        'Checks to see if there is a call to update the GUI (set new values in the file, instead)
        If runningUpdate = True Then
            Exit Sub
        End If

        'Commit change in the dgGeneral table to the binary file

        'Basic test to see if the resultant value is empty (it will be on button press)
        If String.IsNullOrEmpty(dgGeneral.Rows(e.RowIndex).Cells(1).Value) Then
            ' Each corrective assignment raises this handler again, and the repeated call then
            ' writes the already corrected value.
            dgGeneral.Rows(e.RowIndex).Cells(1).Value = 0
        End If

        'Basic test to make sure resultant value is numeric (it will be on button press)
        If Not IsNumeric(dgGeneral.Rows(e.RowIndex).Cells(1).Value) Then
            dgGeneral.Rows(e.RowIndex).Cells(1).Value = 0
        End If

        ' These checks keep the value between 0 and the row's maximum, so the Convert calls below
        ' cannot overflow, e.g. 300 typed into a 255 row is stored as 255.
        If dgGeneral.Rows(e.RowIndex).Cells(1).Value < 0 Then
            dgGeneral.Rows(e.RowIndex).Cells(1).Value = 0
        End If


        'Value based on input value in the dataGridView and the various conditions based
        If dgGeneral.Rows(e.RowIndex).Cells(1).Value > dgGeneral.Rows(e.RowIndex).Cells(2).Value Then
            dgGeneral.Rows(e.RowIndex).Cells(1).Value = dgGeneral.Rows(e.RowIndex).Cells(2).Value
        End If

        Dim dataValue() As Byte

        'Reading the appropriate data values into the save file byte array
        If dgGeneral.Rows(e.RowIndex).Cells(2).Value = 255 Then
            dataArray(dgGeneral.Rows(e.RowIndex).Cells(3).Value) = Convert.ToByte(dgGeneral.Rows(e.RowIndex).Cells(1).Value)

        ElseIf dgGeneral.Rows(e.RowIndex).Cells(2).Value = 32767 Then
            ' BitConverter uses the machine's byte order, little-endian on Windows, matching how
            ' ReadGeneral reads the value back.
            dataValue = System.BitConverter.GetBytes(Convert.ToInt16(dgGeneral.Rows(e.RowIndex).Cells(1).Value))

            'Setting the data array to retrieve 2 bytes of value (integer)
            For index As Integer = 0 To 1
                dataArray(dgGeneral.Rows(e.RowIndex).Cells(3).Value + index) = dataValue(index)
            Next index

        ElseIf dgGeneral.Rows(e.RowIndex).Cells(2).Value = 4294967295L Then
            dataValue = System.BitConverter.GetBytes(Convert.ToUInt32(dgGeneral.Rows(e.RowIndex).Cells(1).Value))

            'Setting the data array to retrieve 4 bytes of value (long)
            For index As Integer = 0 To 3
                dataArray(dgGeneral.Rows(e.RowIndex).Cells(3).Value + index) = dataValue(index)
            Next index
        End If

    End Sub


End Class
