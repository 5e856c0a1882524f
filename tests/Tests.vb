'Drives the program's default Form1 and its dialogs under Mono and Xvfb; prints "N passed, N failed" last
Module Tests

    Private passed, failed As Integer
    Private current As String
    Private Const Crag As Integer = 3585 'party slot 0
    Private Const Maxi As Integer = 3585 + 2 * 354 'party slot 2; slot 1 is empty

    <STAThread>
    Sub Main()
        Dim guard As New Timer With {.Interval = 5000}
        AddHandler guard.Tick, AddressOf CloseForgottenDialog
        guard.Start()

        Run("the window starts locked and shows the version", AddressOf StartsLocked)
        Run("connecting a file lists its characters and fills General", AddressOf ConnectListsCharacters)
        Run("choosing a character fills its tabs from the bytes", AddressOf ChoosingFillsTabs)
        Run("Commit writes the edited bytes back to the file", AddressOf CommitWrites)
        Run("removing a weapon packs the list", AddressOf RemovingWeaponPacks)
        Run("a file with no characters or too short is refused and the window locks again", AddressOf NoCharactersLocks)
        Run("connecting again asks first and Yes commits the open file", AddressOf ReconnectCommitsFirst)
        Run("renaming writes the name field and Clear Box leaves it", AddressOf RenameAndClear)
        Run("Skills/Resists edits write their bytes", AddressOf SkillsResistsWrite)
        Run("Exit with Auto Commit ticked writes the file", AddressOf ExitAutoCommits)
        Run("ReRead drops an uncommitted edit and keeps the character", AddressOf ReReadDropsEdits)
        Run("Copy Char copies misc items and leaves accessories", AddressOf CopyCharMisc)
        Run("choosing Clouds closes Locations and the next one lists Clouds", AddressOf CloudsLocations)
        Run("picking a location writes it into General", AddressOf LocationPick)
        Run("Maps' Update writes position and location into General", AddressOf MapsUpdate)
        Run("About shows the version in a dialog", AddressOf AboutDialog)
        Run("hints show on MouseEnter and the status returns on MouseLeave", AddressOf Hints)
        Run("Character tab edits write exactly their bytes", AddressOf CharacterTabWrites)
        Run("Armor and Accessories edits write exactly their slot bytes", AddressOf ArmorAccessWrite)
        Run("Misc edits write item, attribute, flags and charges", AddressOf MiscWrites)
        Run("typed values are corrected: empty or wrong gives 0, over Max gives Max", AddressOf Corrections)

        Console.WriteLine(passed & " passed, " & failed & " failed")
        Environment.Exit(If(failed = 0, 0, 1))
    End Sub

#Region " Harness "

    Sub Run(ByVal name As String, ByVal test As Action)
        current = name
        pending.ForEach(Sub(t) t.Stop()) 'answers a failed test left waiting
        pending.Clear()
        Try
            test()
            passed += 1
            Console.WriteLine("ok   " & name)
        Catch ex As Exception
            failed += 1
            Console.WriteLine("FAIL " & name & ": " & ex.Message)
        End Try
    End Sub

    Sub Same(ByVal expected As Object, ByVal actual As Object, ByVal what As String)
        If CStr(expected) <> CStr(actual) Then Throw New Exception(what & ": expected '" & CStr(expected) & "', got '" & CStr(actual) & "'")
    End Sub

    ReadOnly Property Win As Global.XeenSGE.Form1
        Get
            Return Global.XeenSGE.My.MyProject.Forms.Form1
        End Get
    End Property

    'A new default main window, shown as the program shows it
    Sub Fresh()
        Global.XeenSGE.My.MyProject.Forms.Form1 = Nothing
        Win.Show()
        Application.DoEvents()
    End Sub

    'Acts on the next modal window once it is shown, as its user would
    Private pending As New List(Of Timer)
    Sub WhenShown(ByVal act As Action(Of Form))
        Dim t As New Timer With {.Interval = 50}
        pending.Add(t)
        AddHandler t.Tick, Sub()
                               Dim dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal AndAlso f.Visible)
                               If dialog Is Nothing Then Return
                               t.Stop()
                               act(dialog)
                           End Sub
        t.Start()
    End Sub

    'A modal window left unanswered for a whole round fails the running test instead of stopping the run
    Private forgotten As Form
    Sub CloseForgottenDialog(ByVal sender As Object, ByVal e As EventArgs)
        Dim dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If dialog IsNot Nothing AndAlso dialog Is forgotten Then
            Console.WriteLine("unanswered window '" & dialog.Text & "' in: " & current)
            failed += 1
            dialog.Close()
        End If
        forgotten = dialog
    End Sub

    Sub Click(ByVal parent As Control, ByVal text As String)
        For Each c As Control In parent.Controls
            If TypeOf c Is Button AndAlso c.Text.Replace("&", "") = text Then
                CType(c, Button).PerformClick()
                Return
            End If
            Click(c, text)
        Next
    End Sub

    'Raises a control's mouse or focus event as Windows Forms does
    Sub Raise(ByVal control As Control, ByVal handler As String, Optional ByVal args As EventArgs = Nothing)
        GetType(Control).GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {If(args, EventArgs.Empty)})
    End Sub

    'Types into a grid's value cell as its user does: select it, begin editing, type, press Enter
    Sub Type(ByVal grid As DataGridView, ByVal row As Integer, ByVal text As String, Optional ByVal column As Integer = 1)
        grid.CurrentCell = grid(column, row)
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
        grid.EndEdit()
        Same(False, grid.IsCurrentCellInEditMode, grid.Name & " row " & row & " still in edit")
    End Sub

    'A save file: names at 3585 + n * 354, the General rows at their offsets, and Maxi's and Crag's character bytes
    Function NewSave(ByVal name As String, Optional ByVal withParty As Boolean = True) As String
        Dim data(14999) As Byte
        If withParty Then
            Text.Encoding.ASCII.GetBytes("Crag").CopyTo(data, Crag)
            Text.Encoding.ASCII.GetBytes("Maxi").CopyTo(data, Maxi)
        End If
        data(14216) = 7 : data(14217) = 9 : data(14218) = 29
        BitConverter.GetBytes(CShort(1234)).CopyTo(data, 14821)
        data(14823) = 40
        BitConverter.GetBytes(5000UI).CopyTo(data, 14843)
        data(Maxi + 20) = 15 : data(Maxi + 38) = 2
        BitConverter.GetBytes(CShort(12)).CopyTo(data, Maxi + 35)
        data(Maxi + 39) = 1 : data(Maxi + 78) = 16 : data(Maxi + 323) = 6
        BitConverter.GetBytes(CShort(80)).CopyTo(data, Maxi + 342)
        For slot As Integer = 0 To 4 'five weapons: attribute, weapon, misc and flags
            data(Maxi + 166 + slot * 4) = slot
            data(Maxi + 167 + slot * 4) = slot + 1
            data(Maxi + 168 + slot * 4) = If(slot = 2, 128 + 64 + 3, 0)
        Next
        data(Maxi + 202) = 3 : data(Maxi + 203) = 9 : data(Maxi + 204) = 128 + 5 'a broken Pyric Helm
        data(Maxi + 239) = 1 'a Ring
        data(Maxi + 274) = 8 : data(Maxi + 275) = 3 : data(Maxi + 276) = 64 + 5 'a cursed Wand of Magic Arrows, 5 charges
        data(Crag + 239) = 2 'a Belt
        data(Crag + 274) = 2 : data(Crag + 275) = 1 : data(Crag + 276) = 3 'a Jewel of Light, 3 charges
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), name)
        File.WriteAllBytes(path, data)
        Return path
    End Function

    'Connects through the Connect button, typing the path into the file dialog
    Sub Connect(ByVal path As String)
        WhenShown(Sub(dialog)
                      dialog.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                      Click(dialog, "Open")
                  End Sub)
        Win.btnConnect.PerformClick()
    End Sub

    'A fresh window connected to a new save file, with Maxi chosen
    Function ConnectedToMaxi(Optional ByVal name As String = "dark1.sav") As String
        Fresh()
        ConnectedToMaxi = NewSave(name)
        Connect(ConnectedToMaxi)
        Win.cbChar.SelectedIndex = 1
    End Function

    'The offsets where the save data differs from a copy taken before an edit
    Function Changed(ByVal before() As Byte) As String
        Return String.Join(",", Enumerable.Range(0, before.Length).Where(Function(i) before(i) <> Win.dataArray(i)))
    End Function

    'A grid row's cell values from a column on, joined by "|"
    Function RowText(ByVal row As DataGridViewRow, Optional ByVal first As Integer = 0) As String
        Return String.Join("|", row.Cells.Cast(Of DataGridViewCell).Skip(first).Select(Function(c) CStr(c.Value)))
    End Function

    Sub ChooseAgain()
        Win.cbChar.SelectedIndex = 0
        Win.cbChar.SelectedIndex = 1
    End Sub

#End Region

    Sub StartsLocked()
        Fresh()
        Same("v0.9.2 (2/24/16)", Win.lblVersion.Text, "version")
        Same(False, Win.btnCommit.Enabled Or Win.TabControl1.Enabled Or Win.GroupBox1.Enabled Or Win.btnReRead.Enabled, "unlocked")
        Same(True, Win.btnConnect.Enabled, "Connect")
    End Sub

    Sub ConnectListsCharacters()
        Fresh()
        Connect(NewSave("dark1.sav"))
        Same("Crag [3585]|Maxi [4293]", String.Join("|", Win.cbChar.Items.Cast(Of String)), "characters")
        Same(True, Win.btnCommit.Enabled And Win.TabControl1.Enabled, "unlocked")
        Dim general = Enumerable.Range(0, 6).Select(Function(r) CStr(Win.dgGeneral.Rows(r).Cells(1).Value))
        Same("7 9 29 1234 40 5000", String.Join(" ", general), "General")
        Same(True, Win.rbDark.Checked, "Darkside for a 'dark' file")
        Fresh()
        Connect(NewSave("xeen1.sav"))
        Same(True, Win.rbCloud.Checked, "Clouds for another name")
    End Sub

    Sub ChoosingFillsTabs()
        ConnectedToMaxi()
        Same(15, Win.dgStats.Rows(0).Cells(1).Value, "Might")
        Same(12, Win.dgStats.Rows(7).Cells(1).Value, "Level")
        Same(True, Win.dgSkill.Rows(0).Cells(1).Value, "Thievery")
        Same(True, Win.dgGuild.Rows(2).Cells(1).Value, "Lakeside guild")
        Same(6, Win.dgConditionsExt.Rows(0).Cells(1).Value, "Cursed level")
        Same(80, Win.tbHP.Text, "HP")
        Same("Broad Sword (1h)|Fiery (fire)|Golem Smasher|True|True", RowText(Win.dgWeapon.Rows(2), 1), "weapon 3")
        Same("Helm|Pyric (fire)|True|False", RowText(Win.dgArmor.Rows(0)), "armor")
        Same("Ring", Win.dgAcces.Rows(0).Cells(0).Value, "accessory")
        Same("Wand|Magic Arrows|5|False|True", RowText(Win.dgMisc.Rows(0)), "misc")
    End Sub

    Sub CommitWrites()
        Dim path As String = ConnectedToMaxi()
        Win.dgGeneral.Rows(5).Cells(1).Value = "6000"
        Win.dgStats.Rows(0).Cells(1).Value = "20"
        Same(5000, BitConverter.ToUInt32(File.ReadAllBytes(path), 14843), "gold before Commit")
        Win.btnCommit.PerformClick()
        Dim saved() As Byte = File.ReadAllBytes(path)
        Same(6000, BitConverter.ToUInt32(saved, 14843), "gold")
        Same(20, saved(Maxi + 20), "Might")
        Same(True, Win.tbStatus.Text.StartsWith("Successfully wrote save file!"), "status")
    End Sub

    Sub RemovingWeaponPacks()
        ConnectedToMaxi()
        Win.dgWeapon.Rows(2).Cells(1).Value = "(none)"
        Dim names = Enumerable.Range(0, 5).Select(Function(r) CStr(Win.dgWeapon.Rows(r).Cells(1).Value))
        Same("Long Sword (1h)|Short Sword (1h)|Scimitar (1h)|Cutlass (1h)|(none)", String.Join("|", names), "rows")
        Same("3 4 0 0|4 5 0 0|0 0 0 0", String.Join("|", {2, 3, 4}.Select(Function(s) String.Join(" ", Win.dataArray.Skip(Maxi + 166 + s * 4).Take(4)))), "slots 3 to 5")
    End Sub

    Sub NoCharactersLocks()
        Fresh()
        Dim message As String = Nothing
        Dim path As String = NewSave("xeen2.sav", False)
        WhenShown(Sub(dialog)
                      dialog.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                      WhenShown(Sub(box)
                                    message = box.Text
                                    Click(box, "OK")
                                End Sub)
                      Click(dialog, "Open")
                  End Sub)
        Win.btnConnect.PerformClick()
        Same("Error", message, "message box")
        Same(False, Win.btnCommit.Enabled Or Win.TabControl1.Enabled, "unlocked")
        File.WriteAllBytes(path, File.ReadAllBytes(NewSave("xeen3.sav")).Take(5000).ToArray())
        Connect(path)
        Same(False, Win.btnCommit.Enabled Or Win.TabControl1.Enabled, "unlocked by a file shorter than the save data")
        Same(True, Win.tbStatus.Text.StartsWith("Error reading file:"), "status")
    End Sub

    Sub ReconnectCommitsFirst()
        Dim path As String = ConnectedToMaxi()
        Win.dgGeneral.Rows(4).Cells(1).Value = "99"
        WhenShown(Sub(box)
                      WhenShown(Sub(dialog) Click(dialog, "Cancel"))
                      Click(box, "Yes")
                  End Sub)
        Win.btnConnect.PerformClick()
        Same(99, File.ReadAllBytes(path)(14823), "food committed")
        Same(False, Win.btnCommit.Enabled, "locked until a file is chosen")
    End Sub

    Sub RenameAndClear()
        ConnectedToMaxi()
        Win.tbNewName.Text = "Kai"
        Same("Kai [4293]", Win.cbChar.Items(1), "list item")
        Same("75 97 105 0", String.Join(" ", Win.dataArray.Skip(Maxi).Take(4)), "name bytes")
        Win.btnClear.PerformClick()
        Same("", Win.tbNewName.Text, "box")
        Same("Kai [4293]", Win.cbChar.Items(1), "name after Clear Box")
    End Sub

    Sub SkillsResistsWrite()
        ConnectedToMaxi()
        Dim before() As Byte = Win.dataArray.Clone()
        Win.dgSkill.Rows(1).Cells(1).Value = True
        Win.dgResist.Rows(1).Cells(1).Value = "300"
        Win.dgGuild.Rows(0).Cells(1).Value = True
        Win.dgGuild.Rows(2).Cells(1).Value = False
        Win.chkTheif.Checked = True
        Same(String.Join(",", {40, 65, 76, 78, 313, 314}.Select(Function(o) Maxi + o)), Changed(before), "changed bytes")
        Same("1 1 16 0 300", String.Join(" ", New Object() {Win.dataArray(Maxi + 40), Win.dataArray(Maxi + 65), Win.dataArray(Maxi + 76), Win.dataArray(Maxi + 78), BitConverter.ToInt16(Win.dataArray, Maxi + 313)}), "values")
    End Sub

    Sub ExitAutoCommits()
        Dim path As String = ConnectedToMaxi()
        Dim window = Win
        window.dgGeneral.Rows(4).Cells(1).Value = "77"
        window.chkAuto.Checked = False
        WhenShown(Sub(box) Click(box, "Cancel"))
        window.btnExit.PerformClick()
        Same("False 40", window.IsDisposed & " " & File.ReadAllBytes(path)(14823), "unticked, Cancel keeps the window and the file")
        window.chkAuto.Checked = True
        window.btnExit.PerformClick()
        Same("True 77", window.IsDisposed & " " & File.ReadAllBytes(path)(14823), "ticked, Exit closes and writes")
    End Sub

    Sub ReReadDropsEdits()
        ConnectedToMaxi()
        Win.dgStats.Rows(0).Cells(1).Value = "30"
        Win.dgGeneral.Rows(4).Cells(1).Value = "50"
        Win.btnReRead.PerformClick()
        Same(15, Win.dataArray(Maxi + 20), "Might in the data")
        Same(1, Win.cbChar.SelectedIndex, "chosen character")
        Same(15, Win.dgStats.Rows(0).Cells(1).Value, "Might shown")
        Same(40, Win.dgGeneral.Rows(4).Cells(1).Value, "food shown")
    End Sub

    Sub CopyCharMisc()
        ConnectedToMaxi()
        Dim status As String = Nothing
        WhenShown(Sub(dialog)
                      Dim copy = CType(dialog, Global.XeenSGE.frmCopy)
                      For Each box In {copy.cbStats, copy.cbSkills, copy.cbResist, copy.cbWeapons, copy.cbArmor, copy.cbAccs}
                          box.Checked = False
                      Next
                      copy.btnCopy.PerformClick()
                      status = copy.tbStatus.Text
                      copy.btnClose.PerformClick()
                  End Sub)
        Win.btnCopyChar.PerformClick()
        Same("Character copied: Crag [3585] >> Maxi [4293]", status, "status")
        Same("2 1 3", String.Join(" ", Win.dataArray.Skip(Maxi + 274).Take(3)), "Maxi's misc slot")
        Same(1, Win.dataArray(Maxi + 239), "Maxi's accessory")
        Same("Jewel", Win.dgMisc.Rows(0).Cells(0).Value, "misc shown")
        Same("Ring", Win.dgAcces.Rows(0).Cells(0).Value, "accessory shown")
    End Sub

    Sub CloudsLocations()
        ConnectedToMaxi()
        Win.btnLoc.PerformClick()
        Dim open = Global.XeenSGE.My.MyProject.Forms.frmLoc
        Same("Locations (Darkside)", open.Text, "first list")
        Win.rbCloud.PerformClick()
        Same(True, open.IsDisposed, "Darkside list closed")
        Win.btnLoc.PerformClick()
        Dim clouds = Global.XeenSGE.My.MyProject.Forms.frmLoc
        Same("Locations (Clouds)", clouds.Text, "second list")
        Same("Witch Clouds", clouds.dgfrmLoc.Rows(2).Cells(4).Value, "location 25")
        clouds.Close()
    End Sub

    Sub LocationPick()
        ConnectedToMaxi("xeen1.sav")
        Win.btnLoc.PerformClick()
        Dim locations = Global.XeenSGE.My.MyProject.Forms.frmLoc
        Same(8, locations.dgfrmLoc.CurrentCell.ColumnIndex, "location 29's column")
        Dim winterkill = locations.dgfrmLoc.GetCellDisplayRectangle(1, 3, False)
        Raise(locations.dgfrmLoc, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, winterkill.X + 5, winterkill.Y + 5, 0))
        Same("Winterkill 32 32", locations.dgfrmLoc.CurrentCell.Value & " " & Win.dgGeneral.Rows(2).Cells(1).Value & " " & Win.dataArray(14218), "location")
        locations.btnClose.PerformClick()
    End Sub

    Sub MapsUpdate()
        ConnectedToMaxi()
        Win.btnLocMap.PerformClick()
        Dim maps = Global.XeenSGE.My.MyProject.Forms.frmLocMaps
        Same("29 (7,9)", maps.tbLocCode.Text, "saved position")
        maps.btnNext.PerformClick()
        maps.btnUpdate.PerformClick()
        Same("0 0 30", String.Join(" ", Win.dataArray.Skip(14216).Take(3)), "position and location")
        Same(True, maps.IsDisposed, "Maps closed")
    End Sub

    Sub AboutDialog()
        Fresh()
        Dim version As String = Nothing
        WhenShown(Sub(dialog)
                      version = CType(dialog, Global.XeenSGE.frmAbout).lblVersion.Text
                      Click(dialog, "Okay!")
                  End Sub)
        Win.btnAbout.PerformClick()
        Same("v0.9.2 (2/24/16)", version, "version")
    End Sub

    Sub Hints()
        Fresh()
        For Each control As Control In {Win.btnAbout, Win.btnClear, Win.btnExit, Win.btnReRead, Win.chkAuto, Win.tbNewName}
            Raise(control, "OnMouseEnter")
            Same(True, Win.tbStatus.Text.StartsWith("<") And Win.tbStatus.Text.EndsWith(">"), control.Name & " hint")
            Raise(control, "OnMouseLeave")
            Same("Please connect to a save file.", Win.tbStatus.Text, control.Name & " status back")
        Next
        Raise(Win.btnReRead, "OnMouseEnter")
        Same("<Re-read Save File>", Win.tbStatus.Text, "ReRead hint")
    End Sub

    Sub CharacterTabWrites()
        ConnectedToMaxi()
        Dim before() As Byte = Win.dataArray.Clone()
        Win.dgStats.Rows(0).Cells(1).Value = "18"
        Win.dgStats.Rows(7).Cells(1).Value = "200"
        Win.dgStats.Rows(8).Cells(1).Value = "3"
        Win.dgConditions.Rows(1).Cells(1).Value = True
        Win.dgConditionsExt.Rows(2).Cells(1).Value = "4"
        Win.tbHP.Text = "1234"
        Win.tbSP.Text = "77"
        Same(String.Join(",", {20, 35, 38, 325, 336, 342, 343, 344}.Select(Function(o) Maxi + o)), Changed(before), "changed bytes")
        Same("18 200 3 4 1 1234 77", String.Join(" ", New Object() {Win.dataArray(Maxi + 20), BitConverter.ToInt16(Win.dataArray, Maxi + 35), Win.dataArray(Maxi + 38), Win.dataArray(Maxi + 325), Win.dataArray(Maxi + 336), BitConverter.ToInt16(Win.dataArray, Maxi + 342), BitConverter.ToInt16(Win.dataArray, Maxi + 344)}), "values")
        ChooseAgain()
        Same("18 200 3 True 4 1234 77", String.Join(" ", {Win.dgStats.Rows(0).Cells(1).Value, Win.dgStats.Rows(7).Cells(1).Value, Win.dgStats.Rows(8).Cells(1).Value, Win.dgConditions.Rows(1).Cells(1).Value, Win.dgConditionsExt.Rows(2).Cells(1).Value, Win.tbHP.Text, Win.tbSP.Text}), "shown again")
    End Sub

    Sub ArmorAccessWrite()
        ConnectedToMaxi()
        Dim before() As Byte = Win.dataArray.Clone()
        Win.dgArmor.Rows(0).Cells(2).Value = False
        Win.dgArmor.Rows(1).Cells(0).Value = "Boots"
        Win.dgArmor.Rows(1).Cells(1).Value = "Icy (cold)"
        Win.dgArmor.Rows(1).Cells(3).Value = True
        Win.dgAcces.Rows(0).Cells(0).Value = "Amulet"
        Same(String.Join(",", {204, 206, 207, 208, 239}.Select(Function(o) Maxi + o)), Changed(before), "changed bytes")
        Same("5|16 10 64|10", String.Join("|", Win.dataArray(Maxi + 204), String.Join(" ", Win.dataArray.Skip(Maxi + 206).Take(3)), Win.dataArray(Maxi + 239)), "values")
        ChooseAgain()
        Same("Helm|Pyric (fire)|False|False", RowText(Win.dgArmor.Rows(0)), "armor 1 shown")
        Same("Boots|Icy (cold)|False|True", RowText(Win.dgArmor.Rows(1)), "armor 2 shown")
        Same("Amulet", Win.dgAcces.Rows(0).Cells(0).Value, "accessory shown")
    End Sub

    Sub MiscWrites()
        ConnectedToMaxi()
        Dim before() As Byte = Win.dataArray.Clone()
        Win.dgMisc.Rows(0).Cells(0).Value = "Orb"
        Win.dgMisc.Rows(0).Cells(1).Value = "Light"
        Win.dgMisc.Rows(0).Cells(2).Value = "9"
        Win.dgMisc.Rows(0).Cells(3).Value = True
        Same(String.Join(",", {274, 275, 276}.Select(Function(o) Maxi + o)), Changed(before), "changed bytes")
        Same("5 1 201", String.Join(" ", Win.dataArray.Skip(Maxi + 274).Take(3)), "slot")
        ChooseAgain()
        Same("Orb|Light|9|True|True", RowText(Win.dgMisc.Rows(0)), "shown again")
    End Sub

    Sub Corrections()
        ConnectedToMaxi()
        Type(Win.dgGeneral, 0, "300")
        Type(Win.dgGeneral, 4, "")
        Same("255 0 255 0", Win.dgGeneral.Rows(0).Cells(1).Value & " " & Win.dgGeneral.Rows(4).Cells(1).Value & " " & Win.dataArray(14216) & " " & Win.dataArray(14823), "Position X over Max, empty Food")
        Type(Win.dgStats, 0, "300")
        Type(Win.dgStats, 0, "abc")
        Same("0 0", Win.dgStats.Rows(0).Cells(1).Value & " " & Win.dataArray(Maxi + 20), "Might over Max, then not numeric")
        Type(Win.dgConditionsExt, 2, "abc")
        Type(Win.dgConditionsExt, 0, "-4")
        Same("0 0 0 0", Win.dgConditionsExt.Rows(2).Cells(1).Value & " " & Win.dataArray(Maxi + 325) & " " & Win.dgConditionsExt.Rows(0).Cells(1).Value & " " & Win.dataArray(Maxi + 323), "Weak not numeric, negative Cursed")
        Type(Win.dgResist, 1, "40000")
        Same("32767 32767", Win.dgResist.Rows(1).Cells(1).Value & " " & BitConverter.ToInt16(Win.dataArray, Maxi + 313), "Cold over Max")
        Win.TabControl1.SelectedTab = Win.tabMisc
        Dim broken = Win.dgMisc.GetCellDisplayRectangle(3, 0, False)
        For Each handler In {"OnMouseDown", "OnMouseClick", "OnMouseUp"}
            Raise(Win.dgMisc, handler, New MouseEventArgs(MouseButtons.Left, 1, broken.X + broken.Width \ 2, broken.Y + broken.Height \ 2, 0))
        Next
        Type(Win.dgMisc, 0, "300", 2)
        Same("63 255", Win.dgMisc.Rows(0).Cells(2).Value & " " & Win.dataArray(Maxi + 276), "Broken? clicked, charges over 63")
        Type(Win.dgMisc, 0, "", 2)
        Same("0 192", Win.dgMisc.Rows(0).Cells(2).Value & " " & Win.dataArray(Maxi + 276), "charges empty")
        Win.tbHP.Text = "40000"
        Same(80, BitConverter.ToInt16(Win.dataArray, Maxi + 342), "HP kept while over 32767")
        Raise(Win.tbHP, "OnLeave")
        Same("32767 32767", Win.tbHP.Text & " " & BitConverter.ToInt16(Win.dataArray, Maxi + 342), "HP over Max")
        Win.tbSP.Text = "x"
        Raise(Win.tbSP, "OnLeave")
        Same("0 0", Win.tbSP.Text & " " & BitConverter.ToInt16(Win.dataArray, Maxi + 344), "SP not numeric")
    End Sub

End Module
